Option Explicit On 
Option Strict Off

''' <summary>
''' Records and Schedule are 1-based. Row 0 and year 0 are left for defaults, except Schedule(rec,
''' 0).Sequence.
''' </summary>
Module CashflowLoader
    ''' <summary>
    ''' Set only by Load, from the count query. Every BuildSchedule loop over records uses it as the
    ''' upper bound. InitializeDefaults and ClearSchedule leave it unchanged, so after either of
    ''' them it may no longer match the first dimension of Schedule.
    ''' </summary>
    Public RecordCount As Integer
    ''' <summary>
    ''' Tracks the upper bound of the first dimension of Schedule. Load and BuildSchedule set it to
    ''' RecordCount, InitializeDefaults sets it to 2 and ClearSchedule sets it to 0.
    ''' </summary>
    Public ScheduleLength As Integer
    ''' <summary>
    ''' Records is indexed by record position. Schedule is indexed by record position and then by
    ''' year index. Each ReDim of Schedule discards every earlier cell, so the last of
    ''' BuildSchedule, InitializeDefaults or ClearSchedule to run decides its contents.
    ''' </summary>
    Public Records() As LoanRecord, Schedule(,) As ScheduleCell

    ''' <summary>
    ''' One tariff row as read by Load. Labels, Descriptions, NotesA and NotesB hold five language
    ''' texts at indexes 1 to 5.
    ''' </summary>
    Structure LoanRecord
        Dim Id As Integer
        Dim Labels() As String
        ''' <summary>
        ''' Calendar year the escalation exponents count from. BuildSchedule also compares it with
        ''' 2018 to choose how Adjust is set.
        ''' </summary>
        Dim StartYear As Integer
        Dim Phase As Integer
        Dim Tier As Integer
        Dim Rate As Double
        Dim SecondaryRate As Double
        Dim IsFixed As Boolean
        Dim IsBalloon As Boolean
        ''' <summary>
        ''' Read with GetInt32 and widened to Long. Copied to the cell's Term, where 999999 or more
        ''' suppresses the term remark.
        ''' </summary>
        Dim Term As Long
        ''' <summary>
        ''' Year index after which Premium replaces the band factors. BuildSchedule also uses it to
        ''' set Marks. A value below 99 with no Premium adds a remark naming it.
        ''' </summary>
        Dim LastPeriod As Integer
        ''' <summary>
        ''' Escalation base. Exactly 1 skips escalation entirely. A value of 0 is not excluded, and
        ''' 0 raised to a positive exponent zeroes the factor.
        ''' </summary>
        Dim Inflation As Double
        Dim Fee As Double
        Dim IsInterestOnly As Boolean
        Dim IsPrepayable As Boolean
        Dim HasGrace As Boolean
        Dim HasCap As Boolean
        Dim HasFloor As Boolean
        Dim HasReset As Boolean
        Dim IsAmortizing As Boolean
        Dim IsSeasonal As Boolean
        ''' <summary>
        ''' Annual rate. BuildSchedule raises 1 + Indexation to a power that depends on the clock
        ''' year, so 0 leaves factors unchanged.
        ''' </summary>
        Dim Indexation As Double
        ''' <summary>
        ''' Category 3 is the only value for which BuildSchedule multiplies tranche 1 by Adjust, and
        ''' in later start years the only one that sets Adjust at all.
        ''' </summary>
        Dim Category As Integer
        Dim Group As Integer
        ''' <summary>
        ''' Converted at load time with the same price-table scaling as the band factors. Once the
        ''' year passes LastPeriod + 1, BuildSchedule writes it into tranche 1 in place of the band
        ''' factors.
        ''' </summary>
        Dim Premium As Double
        Dim IsCompounded As Boolean
        Dim Spread As Double
        Dim Amount As Long
        ''' <summary>
        ''' Kind 8 is dropped when UseGridCharge is set and gets no fee remark. Kind 2 is dropped
        ''' when UseStorageCharge is set.
        ''' </summary>
        Dim Kind As Integer
        Dim Subtype As Integer
        Dim Priority As Integer
        ''' <summary>
        ''' Chosen as the cell's Adjust when UseDemandResponse is off. AltBaseRate is chosen when it
        ''' is on.
        ''' </summary>
        Dim BaseRate As Double
        ''' <summary>
        ''' Becomes the cell's Delta, which is added to tranche 1 after all multipliers.
        ''' </summary>
        Dim MaxRate As Double
        Dim IsCapped As Boolean
        ''' <summary>
        ''' A calendar year. In that year the cell's Deadline takes EndPeriod, and earlier years get
        ''' the sentinel 8761.
        ''' </summary>
        Dim StartPeriod As Integer
        Dim EndPeriod As Integer
        Dim Descriptions() As String
        Dim AltBaseRate As Double
        ''' <summary>
        ''' Calendar year after which Deadline is forced to 8761. A value of 0 disables the check.
        ''' </summary>
        Dim DeferralEnd As Integer
        Dim DeferralStart As Integer
        ''' <summary>
        ''' Filter value used by BuildSchedule. -1 records are kept only without UseDemandResponse,
        ''' 1 records only with it, and 0 in both cases.
        ''' </summary>
        Dim Offset As Integer
        Dim IsDeferred As Boolean
        Dim IsRevolving As Boolean
        Dim IsBulleted As Boolean
        Dim MinFee As Double
        ''' <summary>
        ''' When InvertMonitoring is off, BuildSchedule drops records with this flag set.
        ''' </summary>
        Dim IsDiscounted As Boolean
        ''' <summary>
        ''' True means the bands do not come from this row. LoadTranches fetches them afterwards,
        ''' and until then TrancheCount stays 0.
        ''' </summary>
        Dim IsMaster As Boolean
        Dim IsLocked As Boolean
        ''' <summary>
        ''' Copied to the cell's Group. The value 2 also makes every escalation step round its
        ''' factor to four decimals.
        ''' </summary>
        Dim Rounding As Integer
        ''' <summary>
        ''' Bands in slots 1 to TrancheCount. Slot 0 is never filled by Load or LoadTranches.
        ''' </summary>
        Dim Tranches() As RatePoint
        Dim TrancheCount As Integer
        Dim Limit As Long
        ''' <summary>
        ''' 1 keeps the record only with UseTariffC, and -1 only without it.
        ''' </summary>
        Dim Direction As Integer
        ''' <summary>
        ''' Becomes the cell's StartMonth. BuildSchedule treats it as an hour of the year from 1 to
        ''' 8760 when it builds ActiveMonths.
        ''' </summary>
        Dim WindowStart As Integer
        Dim WindowEnd As Integer
        ''' <summary>
        ''' Scaled by the selected price table entry in the same way as Premium.
        ''' </summary>
        Dim Margin As Single 'Für Berechnung Schlüsselfertig
        ''' <summary>
        ''' Unlike Margin, this value is stored without any price scaling.
        ''' </summary>
        Dim MarginAlt As Single 'Für Berechnung Schlüsselfertig
        Dim Schedule As Integer
        Dim IsTaxable As Boolean
        ''' <summary>
        ''' When set, every band factor of every period is multiplied by MinFlowTemperature.
        ''' </summary>
        Dim ApplyFactorA As Boolean
        ''' <summary>
        ''' When set, every band factor of every period is multiplied by MaxFlowTemperature.
        ''' </summary>
        Dim ApplyFactorB As Boolean
        Dim IsFeeBearing As Boolean
        ''' <summary>
        ''' Keeps tranche 1 out of every escalation step, so the Premium or band factor in tranche 1
        ''' is not escalated. Indexation still applies.
        ''' </summary>
        Dim SkipFirst As Boolean
        Dim IsCapitalized As Boolean
        Dim IsGuaranteed As Boolean
        Dim UpperBound As Double
        Dim LowerBound As Double
        Dim IsHidden As Boolean
        ''' <summary>
        ''' Enables the calendar-year test against WindowLimit that sets the cell's Flagged.
        ''' </summary>
        Dim HasWindow As Boolean
        Dim WindowLimit As Integer
        Dim NotesA() As String
        Dim NotesB() As String
        Dim IsFlagged As Boolean
        ''' <summary>
        ''' Chooses between plain yearly escalation and the step count built from ReviewA and
        ''' ReviewB.
        ''' </summary>
        Dim UsesRetro As Boolean
        ''' <summary>
        ''' Hour of the year. In the base year, a start hour past it adds one escalation step.
        ''' </summary>
        Dim ReviewA As Integer
        Dim ReviewB As Integer
        Dim IsReviewed As Boolean
        ''' <summary>
        ''' Term1 to Term3 feed the cell's Count for 2021–2022, 2023–2024 and later years. The value
        ''' 8760 counts as unset.
        ''' </summary>
        Dim Term1 As Integer
        Dim Term2 As Integer
        Dim Term3 As Integer
        Dim IsCorrected As Boolean
        Dim Adjustment As Double
        Dim Finalized As Integer
        Dim KeepOriginalText As Boolean
    End Structure
    ''' <summary>
    ''' One consumption band of a tariff, with its price factor.
    ''' </summary>
    Structure RatePoint
        Dim LowerRate As Double
        Dim UpperRate As Double
        Dim Factor As Double
        Dim Labels() As String
        Dim Notes() As String
        Dim Details() As String
    End Structure
    ''' <summary>
    ''' One record in one year of the schedule. Tranches, Grid and the text arrays are rebuilt by
    ''' BuildSchedule or InitializeDefaults.
    ''' </summary>
    Structure ScheduleCell
        ''' <summary>
        ''' Set to the record position for kept cells. Cells skipped by BuildSchedule's filters keep
        ''' 0.
        ''' </summary>
        Dim Index As Integer
        ''' <summary>
        ''' BuildSchedule points this at the record's Labels array, while InitializeDefaults fills
        ''' its own array.
        ''' </summary>
        Dim Headers() As String
        Dim Details() As String
        Dim Remarks() As String
        Dim Tier As Integer
        ''' <summary>
        ''' Copied from Rate. A positive value adds a remark quoting it.
        ''' </summary>
        Dim Payment As Double
        ''' <summary>
        ''' Copied from SecondaryRate. Values of 99999 or more produce no remark.
        ''' </summary>
        Dim Cap As Double
        Dim HasPayment As Boolean
        Dim HasFlag As Boolean
        Dim Term As Long
        Dim Fee As Double
        Dim HasFee As Boolean
        ''' <summary>
        ''' Indexes 0 to 9 match the Factors periods, and a True entry marks the year in which that
        ''' period switches.
        ''' </summary>
        Dim Marks() As Boolean
        Dim ShowA As Boolean
        Dim ShowB As Boolean
        Dim ShowC As Boolean
        Dim ShowD As Boolean
        Dim ShowE As Boolean
        Dim IsPaid As Boolean
        Dim RateA As Double
        ''' <summary>
        ''' Yearly amount prorated by HourOffset in the first and last years, and full in between.
        ''' </summary>
        Dim Amount As Long
        Dim Kind As Integer
        Dim Slot As Integer
        Dim Extra As Integer
        ''' <summary>
        ''' Multiplier applied to tranche 1 for Category 3 records, from either a base rate or a
        ''' PriceTable discount.
        ''' </summary>
        Dim Adjust As Double
        ''' <summary>
        ''' Additive term applied to tranche 1 after every multiplier.
        ''' </summary>
        Dim Delta As Double
        Dim IsPaused As Boolean
        ''' <summary>
        ''' -1 in years before the record's StartPeriod, otherwise 0.
        ''' </summary>
        Dim Offset As Integer
        ''' <summary>
        ''' Hour index. 8761 lies past the last hour, and 0 stays in years after StartPeriod unless
        ''' DeferralEnd applies.
        ''' </summary>
        Dim Deadline As Integer
        ''' <summary>
        ''' Points at the record's Descriptions array, so both names read the same texts.
        ''' </summary>
        Dim Titles() As String
        Dim Rank As Integer
        Dim Order As Integer
        Dim HasMarkA As Boolean
        Dim HasMarkB As Boolean
        Dim HasMarkC As Boolean
        Dim Ratio As Double
        Dim IsLocked As Boolean
        Dim IsFixedRate As Boolean
        Dim IsSplit As Boolean
        Dim Group As Integer
        ''' <summary>
        ''' Built per cell by BuildSchedule. Slot 0 holds label text only.
        ''' </summary>
        Dim Tranches() As Bucket
        Dim TrancheCount As Integer
        ''' <summary>
        ''' Copied from Limit. Values of 999999 or more produce no remark.
        ''' </summary>
        Dim Ceiling As Long
        ''' <summary>
        ''' Despite the name, this holds an hour number. Together with EndMonth it bounds the hour
        ''' window used for ActiveMonths.
        ''' </summary>
        Dim StartMonth As Integer
        Dim EndMonth As Integer
        Dim Spread As Single 'Bandlastanteil bzgl. Gesamtstromverbrauch
        Dim SpreadB As Single 'Bandlast
        ''' <summary>
        ''' Copied from the record's Schedule field. Column 0 of the Schedule array also keeps it
        ''' per record.
        ''' </summary>
        Dim Sequence As Integer
        Dim IsRevised As Boolean
        Dim IsSpecial As Boolean
        Dim ActiveMonths() As Boolean 'Identifiziert/kennzeichnet Stunden mit Reservierung beim Peak-Shaving
        Dim IsPromo As Boolean
        Dim IsReversed As Boolean
        Dim Yield As Double
        Dim YieldB As Double
        Dim IsEnabled As Boolean
        ''' <summary>
        ''' True from the calendar year WindowLimit onward when HasWindow is set, unless
        ''' UseSummerMode clears it.
        ''' </summary>
        Dim Flagged As Boolean
        ''' <summary>
        ''' Hours counted for the year. BuildSchedule fills it from Term1 to Term3 and falls back to
        ''' 8760 when it is still 0.
        ''' </summary>
        Dim Count As Integer
        Dim FundingKind As Integer
        Dim IsInvestmentGrant As Boolean
        Dim IsRelative As Boolean
        Dim MaxEligibleCost As Double
        Dim ExcludesFossilHeating As Boolean

    End Structure
    ''' <summary>
    ''' Band as stored per schedule cell. Factors 0 to 9 are periods, and Grid is language by
    ''' period.
    ''' </summary>
    Structure Bucket
        'Verienfachte Lastgangberechnung
        Dim LowerLimit As Double
        ''' <summary>
        ''' Together with LowerLimit, this decides which band text form BuildSchedule writes: 99999
        ''' or more counts as open upward.
        ''' </summary>
        Dim UpperLimit As Double
        ''' <summary>
        ''' Price factor per period after escalation, indexation, multipliers, Adjust and Delta.
        ''' Periods 1 to 9 still at 0 are later filled from period 0.
        ''' </summary>
        Dim Factors() As Double
        ''' <summary>
        ''' Per-language remark text. With several tranches BuildSchedule appends the cell Remarks
        ''' to it; with one tranche it replaces it.
        ''' </summary>
        Dim Notes() As String
        ''' <summary>
        ''' Formatted factor text, indexed by language from 1 to 5 and period from 0 to 9.
        ''' </summary>
        Dim Grid(,) As String
        ''' <summary>
        ''' Per-language band label. With one tranche it is the record's Labels array itself. With
        ''' several it holds the label plus the range text.
        ''' </summary>
        Dim Lines() As String
    End Structure
    ''' <summary>
    ''' Reads the record count, then the full rows, then master-record bands through LoadTranches.
    ''' If an exception occurs, it is shown and the remaining steps still run on whatever rows were
    ''' read.
    ''' </summary>
    Sub Load()
        ' One command object is reused for both queries on a single connection, so each reader is
        ' closed before the next ExecuteReader.
        Dim command As SQLite.SQLiteCommand
        Dim reader As SQLite.SQLiteDataReader
        Dim connection As New SQLite.SQLiteConnection
        Dim index As Integer

        command = New SQLite.SQLiteCommand

        ' The connection string comes from Utilities2.ServerAddress, and LoadTranches uses the
        ' same source.
        connection.ConnectionString = Utilities2.ServerAddress
        Try
            connection.Open()
            command.Connection = connection
            ' The count query text is taken from the string table with the mode label for the
            ' current StageIndex appended, so the table read depends on StageIndex.
            command.CommandText = StringTable2.chy(643497061) + DatabaseHelper.ModeLabelsLarge(DatabaseHelper.StageIndex)
            reader = command.ExecuteReader
            ' Only the last row's value is kept as RecordCount.
            While reader.Read
                RecordCount = reader.GetInt32(0)
            End While
            reader.Close()
            'Abbruch bei leerer Datenbank
            If RecordCount > 0 Then
                ' Index 0 stays unused, and rows are stored from 1 to RecordCount.
                ReDim Records(RecordCount)
                ScheduleLength = RecordCount
            Else
                ' Leaving here skips SyncRatesFromDatabase and LoadTranches. Records is not
                ' resized in this branch, so it keeps whatever an earlier Load left in it.
                ClearSchedule()
                connection.Close()
                Exit Sub
            End If
            command.Connection = connection
            ' The row query uses the same mode label as the count query, so both read the same
            ' table.
            command.CommandText = StringTable2.chy(643497033) + DatabaseHelper.ModeLabelsLarge(DatabaseHelper.StageIndex) + StringTable2.chy(643488233)
            reader = command.ExecuteReader
            While reader.Read
                ' index is not checked against RecordCount. A row beyond the size of Records
                ' raises an index error, which the Catch below reports.
                index = index + 1
                ' ReDim gives indexes 0 to 5. Slot 0 stays empty and slots 1 to 5 are filled from
                ' columns spread through the row.
                ReDim Records(index).Labels(5)
                ReDim Records(index).Descriptions(5)
                Records(index).Id = reader.GetInt32(0)
                Records(index).Labels(1) = reader.GetString(1)
                Records(index).StartYear = reader.GetInt32(2)
                Records(index).Phase = reader.GetInt32(3)
                Records(index).Tier = reader.GetInt32(4)
                ' GetDecimal returns Decimal. Option Strict Off lets it convert implicitly into
                ' the Double field.
                Records(index).Rate = reader.GetDecimal(7)
                Records(index).SecondaryRate = reader.GetDecimal(8)
                Records(index).IsFixed = reader.GetBoolean(9)
                Records(index).IsBalloon = reader.GetBoolean(10)
                ' IsMaster is read early because it decides whether this row supplies the single
                ' band below.
                Records(index).IsMaster = reader.GetBoolean(48)

                'UPGRADE
                If Not Records(index).IsMaster Then
                    ' A non-master record always gets exactly one band, taken from columns 5, 6
                    ' and 11. Masters keep TrancheCount 0 here.
                    Records(index).TrancheCount = 1
                    ReDim Records(index).Tranches(1)
                    Records(index).Tranches(1).LowerRate = reader.GetDecimal(5)
                    Records(index).Tranches(1).UpperRate = reader.GetDecimal(6)
                    'Upgrade altdaten für zukunftige Strompreisberechnung
                    Select Case DatabaseHelper.StageIndex
                        Case = 7
                            If CatalogLoader.SelectedIndex = 3 Then
                                Records(index).Tranches(1).Factor = reader.GetDecimal(11)
                            Else
                                Records(index).Tranches(1).Factor = reader.GetDecimal(11) / CatalogLoader.Entries(3).Price * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price
                            End If
                        Case Else
                            Records(index).Tranches(1).Factor = reader.GetDecimal(11) * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price
                    End Select
                End If

                ' Read as a 32-bit value and widened into the Long field.
                Records(index).Term = reader.GetInt32(12)
                Records(index).LastPeriod = reader.GetInt32(13)
                Records(index).Inflation = reader.GetDecimal(14)
                Records(index).Fee = reader.GetDecimal(15)
                Records(index).IsInterestOnly = reader.GetBoolean(16)
                Records(index).IsPrepayable = reader.GetBoolean(17)
                Records(index).HasGrace = reader.GetBoolean(18)
                Records(index).HasCap = reader.GetBoolean(19)
                Records(index).HasFloor = reader.GetBoolean(20)
                Records(index).HasReset = reader.GetBoolean(21)
                Records(index).IsAmortizing = reader.GetBoolean(22)
                Records(index).IsSeasonal = reader.GetBoolean(23)
                Records(index).Category = reader.GetInt32(24)
                Records(index).Group = reader.GetInt32(25)

                ' Premium passes through the same stage 7 rescaling or price multiplication as the
                ' band factor above, so both end in the same units.
                Select Case DatabaseHelper.StageIndex
                    Case = 7
                        If CatalogLoader.SelectedIndex = 3 Then
                            Records(index).Premium = reader.GetDecimal(26)
                        Else
                            Records(index).Premium = reader.GetDecimal(26) / CatalogLoader.Entries(3).Price * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price
                        End If
                    Case Else
                        Records(index).Premium = reader.GetDecimal(26) * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price
                End Select
                Records(index).IsCompounded = reader.GetBoolean(27)
                Records(index).Spread = reader.GetDecimal(28)
                ' Amount is Long but read with GetInt32, so the column has to fit in 32 bits.
                Records(index).Amount = reader.GetInt32(29)
                Records(index).Kind = reader.GetInt32(30)
                Records(index).Subtype = reader.GetInt32(31)
                Records(index).Priority = reader.GetInt32(32)
                Records(index).BaseRate = reader.GetDecimal(33)

                Records(index).MaxRate = reader.GetDecimal(34)

                Records(index).IsCapped = reader.GetBoolean(35)
                Records(index).StartPeriod = reader.GetInt32(36)
                Records(index).EndPeriod = reader.GetInt32(37)
                'Jährliche Kosten verändert sich hierdurch, Arbeits/Leistungspreis wird übers Jahr konstant verteilt. Wenn im Bsp. erster Eintrag im laufe des Jahres abläuft

                Records(index).Descriptions(1) = reader.GetString(38)

                Records(index).AltBaseRate = reader.GetDecimal(39)

                Records(index).DeferralEnd = reader.GetInt32(40)
                Records(index).DeferralStart = reader.GetInt32(41)
                Records(index).Offset = reader.GetInt32(42)
                Records(index).IsDeferred = reader.GetBoolean(43)
                Records(index).IsRevolving = reader.GetBoolean(44)
                Records(index).IsBulleted = reader.GetBoolean(45)
                Records(index).MinFee = reader.GetDecimal(46)
                Records(index).IsDiscounted = reader.GetBoolean(47)
                'UPGRADE
                'Zusätzliche Verbraucher
                Records(index).IsLocked = reader.GetBoolean(49)
                Records(index).Rounding = reader.GetInt32(50)
                'Upgrade für Peak-Shaving
                Records(index).Limit = reader.GetInt32(51)
                ' The language columns are not in order. Direction sits at 54, between the second
                ' and third language texts.
                Records(index).Labels(2) = reader.GetString(52)
                Records(index).Descriptions(2) = reader.GetString(53)
                Records(index).Labels(3) = reader.GetString(55)
                Records(index).Descriptions(3) = reader.GetString(56)
                Records(index).Direction = reader.GetInt32(54)
                Records(index).Labels(4) = reader.GetString(57)
                Records(index).Descriptions(4) = reader.GetString(58)
                Records(index).WindowStart = reader.GetInt32(59)
                Records(index).WindowEnd = reader.GetInt32(60)


                Select Case DatabaseHelper.StageIndex
                    Case = 7
                        If CatalogLoader.SelectedIndex = 3 Then
                            ' Margin is Single, so the Decimal is narrowed to about seven
                            ' significant digits.
                            Records(index).Margin = reader.GetDecimal(61)
                        Else
                            ' Same stage-dependent rescaling as Premium, narrowed to Single on
                            ' assignment.
                            Records(index).Margin = reader.GetDecimal(61) / CatalogLoader.Entries(3).Price * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price
                        End If
                    Case Else
                        Records(index).Margin = reader.GetDecimal(61) * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price
                End Select
                Records(index).MarginAlt = reader.GetDecimal(62)

                Records(index).Schedule = reader.GetInt32(63)
                Records(index).IsTaxable = reader.GetBoolean(64)
                Records(index).ApplyFactorA = reader.GetBoolean(65)
                Records(index).ApplyFactorB = reader.GetBoolean(66)
                Records(index).IsFeeBearing = reader.GetBoolean(67)
                Records(index).SkipFirst = reader.GetBoolean(68)
                Records(index).IsCapitalized = reader.GetBoolean(69)
                Records(index).IsGuaranteed = reader.GetBoolean(70)
                Records(index).UpperBound = reader.GetDecimal(71)
                Records(index).LowerBound = reader.GetDecimal(72)
                Records(index).IsHidden = reader.GetBoolean(73)
                Records(index).HasWindow = reader.GetBoolean(74)
                Records(index).WindowLimit = reader.GetInt32(75)

                ' NotesA and NotesB also run from 0 to 5. Their fifth language comes from columns
                ' 96 and 97 further down.
                ReDim Records(index).NotesA(5)
                Records(index).NotesA(1) = reader.GetString(76)
                Records(index).NotesA(2) = reader.GetString(77)
                Records(index).NotesA(3) = reader.GetString(78)
                Records(index).NotesA(4) = reader.GetString(79)

                ReDim Records(index).NotesB(5)
                Records(index).NotesB(1) = reader.GetString(80)
                Records(index).NotesB(2) = reader.GetString(81)
                Records(index).NotesB(3) = reader.GetString(82)
                Records(index).NotesB(4) = reader.GetString(83)

                Records(index).IsFlagged = reader.GetBoolean(84)
                Records(index).UsesRetro = reader.GetBoolean(85)
                Records(index).ReviewA = reader.GetInt32(86)
                Records(index).ReviewB = reader.GetInt32(87)
                Records(index).IsReviewed = reader.GetBoolean(88)
                Records(index).Term1 = reader.GetInt32(89)
                Records(index).Term2 = reader.GetInt32(90)
                Records(index).Term3 = reader.GetInt32(91)
                Records(index).IsCorrected = reader.GetBoolean(92)
                Records(index).Adjustment = reader.GetDecimal(93)

                ' The fifth language for all four text arrays comes from the last columns of the
                ' row, 94 to 97.
                Records(index).Labels(5) = reader.GetString(94)
                Records(index).Descriptions(5) = reader.GetString(95)
                Records(index).NotesA(5) = reader.GetString(96)
                Records(index).NotesB(5) = reader.GetString(97)
                Records(index).Finalized = reader.GetInt32(98)
            End While
            reader.Close()
        Catch ex As Exception
            ' The exception message is shown, and execution then continues past the Try block. The
            ' second Close below is harmless, because closing an already closed ADO.NET connection
            ' does not throw.
            MessageBox.Show(ex.Message)
            connection.Close()
        End Try
        connection.Close()
        ' SyncRatesFromDatabase runs before LoadTranches and also runs after a failed read.
        DatabaseUpdater.SyncRatesFromDatabase()
        ' LoadTranches opens its own connection and adds bands only to records flagged as master.
        LoadTranches()
    End Sub
    ''' <summary>
    ''' Builds a price cell for every kept record and year. The steps run in this order: band text,
    ''' premium switch, escalation, indexation, the MinFlowTemperature and MaxFlowTemperature factors, price table multipliers,
    ''' Adjust, Delta, display text. The order changes results.
    ''' </summary>
    Sub BuildSchedule()
        ' ReDim discards every earlier cell, so every field of a skipped record is left at its
        ' default. Utilities2.StatusCode is the last year index.
        ReDim Schedule(RecordCount, Utilities2.StatusCode)
        ScheduleLength = RecordCount
        ' All of these are Integer, so the exponents and step counts below are whole numbers.
        Dim yearIndex, baseYear, period, steps, yr, rec, lang, bucket, hour, startHour, price As Integer
        ' With ShowYearSelector set, escalation is based on year YearSelection from hour 1. Otherwise it uses the
        ' selected year and the actual start hour, which also feeds the retro review steps.
        If FormDataStore.Parameters(0).ShowYearSelector Then
            baseYear = FormDataStore.Parameters(0).YearSelection
            startHour = 1
        Else
            baseYear = FormDataStore.SelectedYear
            startHour = FormDataStore.HourOffset
        End If
        ' Years form the outer loop and records the inner loop. Each cell is computed from its
        ' record and the global settings only, and only Schedule(rec, 0).Sequence is written
        ' across years.
        For yearIndex = 1 To Utilities2.StatusCode
            For rec = 1 To RecordCount
                ' Records removed by these filters leave their cells at default values: Index 0,
                ' TrancheCount 0, no arrays. Consumers have to skip such cells rather than index
                ' into them.
                If FormDataStore.Parameters(0).UseGridCharge And Records(rec).Kind = 8 Then Continue For
                If FormDataStore.Parameters(0).UseStorageCharge And Records(rec).Kind = 2 Then Continue For
                If Not FormDataStore.Parameters(0).UseTariffC And Records(rec).Direction = 1 Then Continue For
                If FormDataStore.Parameters(0).UseTariffC And Records(rec).Direction = -1 Then Continue For
                If Not FormDataStore.Parameters(0).InvertMonitoring And Records(rec).IsDiscounted Then Continue For
                ' UseDemandResponse keeps records with Offset 0 or 1, and otherwise keeps Offset 0 or -1. Offset
                ' 0 is kept either way.
                If FormDataStore.Parameters(0).UseDemandResponse Then
                    If Records(rec).Offset = -1 Then Continue For
                Else
                    If Records(rec).Offset = 1 Then Continue For
                End If

                ' Index is set only for records that pass the filters, so consumers can tell built
                ' cells (Index > 0) from skipped ones.
                Schedule(rec, yearIndex).Index = rec
                ' Remarks and Details start with Nothing entries. The &= appends below still work,
                ' because VB concatenation treats Nothing as an empty string.
                ReDim Schedule(rec, yearIndex).Headers(5)
                ReDim Schedule(rec, yearIndex).Remarks(5)
                ReDim Schedule(rec, yearIndex).Details(5)
                ' Arrays are reference types, so Headers now shares the record's Labels array. The
                ' array allocated just above is dropped, and a write through either name is seen
                ' by both.
                Schedule(rec, yearIndex).Headers = Records(rec).Labels
                Schedule(rec, yearIndex).Tier = Records(rec).Tier
                ' A master record whose band query returned nothing arrives with TrancheCount 0,
                ' and then only slot 0 is allocated.
                Schedule(rec, yearIndex).TrancheCount = Records(rec).TrancheCount
                ' Tranche slot 0 carries only label text. Values and bands live in slots 1 to
                ' TrancheCount.
                ReDim Schedule(rec, yearIndex).Tranches(Schedule(rec, yearIndex).TrancheCount)
                ' The Lines array created here is replaced two lines down by a reference to the
                ' record's Labels. Notes and Grid of slot 0 stay as allocated.
                ReDim Schedule(rec, yearIndex).Tranches(0).Lines(5)
                ReDim Schedule(rec, yearIndex).Tranches(0).Notes(5)
                ReDim Schedule(rec, yearIndex).Tranches(0).Grid(5, 9)
                Schedule(rec, yearIndex).Tranches(0).Lines = Records(rec).Labels
                ' The single-band path shares Labels as its Lines and builds no range text, so a
                ' lone band shows only the record label.
                If Schedule(rec, yearIndex).TrancheCount = 1 Then
                    ReDim Schedule(rec, yearIndex).Tranches(1).Lines(5)
                    ReDim Schedule(rec, yearIndex).Tranches(1).Notes(5)
                    ReDim Schedule(rec, yearIndex).Tranches(1).Grid(5, 9)
                    ' Factors index 0 is the current value, and 1 to 9 are the following periods.
                    ' Grid is sized to match as language by period.
                    ReDim Schedule(rec, yearIndex).Tranches(1).Factors(9)
                    Schedule(rec, yearIndex).Tranches(1).Lines = Records(rec).Labels
                    Schedule(rec, yearIndex).Tranches(1).LowerLimit = Records(rec).Tranches(1).LowerRate
                    Schedule(rec, yearIndex).Tranches(1).UpperLimit = Records(rec).Tranches(1).UpperRate
                Else
                    ' Each band gets its own Lines array here, unlike the single-band case, so
                    ' writing band text does not touch the record's Labels.
                    For bucket = 1 To Schedule(rec, yearIndex).TrancheCount
                        Schedule(rec, yearIndex).Tranches(bucket).LowerLimit = Records(rec).Tranches(bucket).LowerRate
                        Schedule(rec, yearIndex).Tranches(bucket).UpperLimit = Records(rec).Tranches(bucket).UpperRate
                        ReDim Schedule(rec, yearIndex).Tranches(bucket).Lines(5)
                        ReDim Schedule(rec, yearIndex).Tranches(bucket).Notes(5)
                        ReDim Schedule(rec, yearIndex).Tranches(bucket).Grid(5, 9)
                        ReDim Schedule(rec, yearIndex).Tranches(bucket).Factors(9)
                        ' Band text shows both bounds only for an interior band. A lower bound of
                        ' 0 shows the upper bound only. An upper bound of 99999 or more shows the
                        ' lower bound only. When both hold, the lower-bound-0 branch wins.
                        If Schedule(rec, yearIndex).Tranches(bucket).LowerLimit > 0 And Schedule(rec, yearIndex).Tranches(bucket).UpperLimit < 99999 Then
                            For lang = 1 To 5
                                Schedule(rec, yearIndex).Tranches(bucket).Lines(lang) = Records(rec).Labels(lang) & StringTable2.chy(643511713) & Format(Schedule(rec, yearIndex).Tranches(bucket).LowerLimit, StringTable2.chy(643015175)) & StringTable2.chy(643501715) & Format(Schedule(rec, yearIndex).Tranches(bucket).UpperLimit, StringTable2.chy(643015413)) & StringTable2.chy(643498663)
                            Next
                        ElseIf Schedule(rec, yearIndex).Tranches(bucket).LowerLimit = 0 Then
                            For lang = 1 To 5
                                Schedule(rec, yearIndex).Tranches(bucket).Lines(lang) = Records(rec).Labels(lang) & StringTable2.chy(643511713) & StringResources.LabelSet1(FormTextLoader.StepCounter) & StringTable2.chy(643529776) & Format(Schedule(rec, yearIndex).Tranches(bucket).UpperLimit, StringTable2.chy(643015413)) & StringTable2.chy(643498663)
                            Next
                        ElseIf Schedule(rec, yearIndex).Tranches(bucket).UpperLimit >= 99999 Then
                            For lang = 1 To 5
                                Schedule(rec, yearIndex).Tranches(bucket).Lines(lang) = Records(rec).Labels(lang) & StringTable2.chy(643511713) & StringResources.LabelSet2(FormTextLoader.StepCounter) & StringTable2.chy(643529776) & Format(Schedule(rec, yearIndex).Tranches(bucket).LowerLimit, StringTable2.chy(643015413)) & StringTable2.chy(643498663)
                            Next
                        End If
                    Next
                End If
                ' Fields are copied by assignment, not by name, for example IsMaster to
                ' IsFixedRate, Rounding to Group and IsHidden to IsEnabled. Consumers therefore
                ' read the cell names listed here.
                Schedule(rec, yearIndex).Payment = Records(rec).Rate
                Schedule(rec, yearIndex).Cap = Records(rec).SecondaryRate
                Schedule(rec, yearIndex).HasPayment = Records(rec).IsFixed
                Schedule(rec, yearIndex).HasFlag = Records(rec).IsBalloon
                Schedule(rec, yearIndex).Term = Records(rec).Term
                Schedule(rec, yearIndex).Fee = Records(rec).Fee
                Schedule(rec, yearIndex).HasFee = Records(rec).IsInterestOnly
                Schedule(rec, yearIndex).ShowA = Records(rec).HasGrace
                Schedule(rec, yearIndex).ShowB = Records(rec).HasCap
                Schedule(rec, yearIndex).ShowC = Records(rec).HasFloor
                Schedule(rec, yearIndex).ShowD = Records(rec).HasReset
                Schedule(rec, yearIndex).ShowE = Records(rec).IsAmortizing
                Schedule(rec, yearIndex).IsPaid = Records(rec).IsCompounded
                Schedule(rec, yearIndex).RateA = Records(rec).Spread
                Schedule(rec, yearIndex).HasMarkA = Records(rec).IsDeferred
                Schedule(rec, yearIndex).HasMarkB = Records(rec).IsRevolving
                Schedule(rec, yearIndex).HasMarkC = Records(rec).IsBulleted
                Schedule(rec, yearIndex).Ratio = Records(rec).MinFee
                Schedule(rec, yearIndex).IsFixedRate = Records(rec).IsMaster
                Schedule(rec, yearIndex).IsSplit = Records(rec).IsLocked
                Schedule(rec, yearIndex).Group = Records(rec).Rounding
                Schedule(rec, yearIndex).Ceiling = Records(rec).Limit
                Schedule(rec, yearIndex).StartMonth = Records(rec).WindowStart
                Schedule(rec, yearIndex).EndMonth = Records(rec).WindowEnd
                Schedule(rec, yearIndex).Spread = Records(rec).Margin
                Schedule(rec, yearIndex).SpreadB = Records(rec).MarginAlt
                Schedule(rec, yearIndex).Sequence = Records(rec).Schedule
                Schedule(rec, yearIndex).IsSpecial = Records(rec).IsFeeBearing
                Schedule(rec, yearIndex).IsPromo = Records(rec).IsCapitalized
                Schedule(rec, yearIndex).IsReversed = Records(rec).IsGuaranteed
                Schedule(rec, yearIndex).Yield = Records(rec).UpperBound
                Schedule(rec, yearIndex).YieldB = Records(rec).LowerBound
                Schedule(rec, yearIndex).IsEnabled = Records(rec).IsHidden
                Schedule(rec, yearIndex).IsRevised = Records(rec).IsTaxable
                Schedule(rec, yearIndex).Kind = Records(rec).Kind
                ' Without HasWindow, Flagged stays at its default False.
                If Records(rec).HasWindow Then
                    ' Flagged is set from the calendar year WindowLimit onward. UseSummerMode overrides it
                    ' back to False.
                    If yearIndex + FormDataStore.SelectedYear - 1 >= Records(rec).WindowLimit Then
                        Schedule(rec, yearIndex).Flagged = True
                    End If
                    If FormDataStore.Parameters(0).UseSummerMode Then
                        Schedule(rec, yearIndex).Flagged = False
                    End If
                End If
                ' A StartMonth of 0 or below leaves ActiveMonths unallocated. Readers must check
                ' for Nothing before indexing.
                If Schedule(rec, yearIndex).StartMonth > 0 Then
                    ReDim Schedule(rec, yearIndex).ActiveMonths(8760)
                    ' True marks hours outside the window StartMonth..EndMonth, with both ends
                    ' left unmarked. When StartMonth is greater than EndMonth the window wraps
                    ' past hour 8760. Example: Start 8000, End 500 marks hours 501 to 7999. Equal
                    ' values mark no hour. Index 0 is never used.
                    Select Case Schedule(rec, yearIndex).StartMonth
                        Case Is < Schedule(rec, yearIndex).EndMonth
                            For hour = 1 To 8760
                                If hour < Schedule(rec, yearIndex).StartMonth OrElse hour > Schedule(rec, yearIndex).EndMonth Then
                                    Schedule(rec, yearIndex).ActiveMonths(hour) = True
                                End If
                            Next
                        Case Is > Schedule(rec, yearIndex).EndMonth
                            For hour = 1 To 8760
                                If hour < Schedule(rec, yearIndex).StartMonth And hour > Schedule(rec, yearIndex).EndMonth Then
                                    Schedule(rec, yearIndex).ActiveMonths(hour) = True
                                End If
                            Next
                    End Select
                End If
                ' Column 0 of Schedule is used only to hold Sequence per record. It is rewritten
                ' on every year pass with the same value.
                Schedule(rec, 0).Sequence = Records(rec).Schedule
                Select Case yearIndex
                    Case 1
                        ' The first year is prorated from HourOffset to the end of the year, and
                        ' the last year covers the hours before HourOffset. Example: HourOffset
                        ' 2190 gives 6571/8760 ≈ 0.75 of Amount in year 1 and 2189/8760 ≈ 0.25 in
                        ' the last year, so the two add up to one full year. CLng rounds half to
                        ' even. If YearCount is 1, only the first-year case applies.
                        Schedule(rec, yearIndex).Amount = CLng(Records(rec).Amount * (8760 - FormDataStore.HourOffset + 1) / 8760)
                    Case Utilities2.StatusCode
                        ' HourOffset 1 means the run starts at the first hour. The final year is
                        ' then a full year, not zero hours.
                        If FormDataStore.HourOffset = 1 Then
                            Schedule(rec, yearIndex).Amount = Records(rec).Amount
                        Else
                            Schedule(rec, yearIndex).Amount = CLng(Records(rec).Amount * (FormDataStore.HourOffset - 1) / 8760)
                        End If
                    Case Else
                        Schedule(rec, yearIndex).Amount = Records(rec).Amount
                End Select
                ' Titles shares the record's Descriptions array, just as Headers shares Labels.
                Schedule(rec, yearIndex).Titles = Records(rec).Descriptions
                ' Deadline takes EndPeriod only in the year equal to StartPeriod. In earlier years
                ' Offset is -1 and Deadline is 8761, one past the last hour of the year.
                If FormDataStore.SelectedYear + yearIndex - 1 = Records(rec).StartPeriod Then
                    Schedule(rec, yearIndex).Deadline = Records(rec).EndPeriod
                ElseIf FormDataStore.SelectedYear + yearIndex - 1 < Records(rec).StartPeriod Then
                    Schedule(rec, yearIndex).Offset = -1
                End If
                ' This repeats the earlier-year test to set the Deadline sentinel. Offset was
                ' already set in the branch above.
                If FormDataStore.SelectedYear + yearIndex - 1 < Records(rec).StartPeriod Then
                    Schedule(rec, yearIndex).Deadline = 8761
                End If
                ' After DeferralEnd the deadline is pushed past the last hour again. A DeferralEnd
                ' of 0 disables this check.
                If Records(rec).DeferralEnd <> 0 AndAlso FormDataStore.SelectedYear + yearIndex - 1 > Records(rec).DeferralEnd Then
                    Schedule(rec, yearIndex).Deadline = 8761
                End If
                ' Records starting before 2018 always get a base rate, chosen by UseDemandResponse. Later
                ' records get one only in Category 3.
                Select Case Records(rec).StartYear
                    Case Is < 2018
                        If FormDataStore.Parameters(0).UseDemandResponse Then
                            Schedule(rec, yearIndex).Adjust = Records(rec).AltBaseRate
                        Else
                            Schedule(rec, yearIndex).Adjust = Records(rec).BaseRate
                        End If
                    Case Else
                        If Records(rec).Category = 3 Then
                            ' For Tier 0, the base rate is chosen here. The lookup loop below
                            ' cannot match Tier 0, because it starts at 1.
                            If Schedule(rec, yearIndex).Tier = 0 Then
                                If FormDataStore.Parameters(0).UseDemandResponse Then
                                    Schedule(rec, yearIndex).Adjust = Records(rec).AltBaseRate
                                Else
                                    Schedule(rec, yearIndex).Adjust = Records(rec).BaseRate
                                End If
                            End If
                            ' The loop is a lookup by position: Adjust takes Discount of the PriceTable
                            ' entry whose index equals Tier. A Tier outside 1 to
                            ' PriceTable.RecordCount leaves Adjust at its earlier value, which is
                            ' 0 unless Tier is 0.
                            For price = 1 To PriceTable.RecordCount
                                If Schedule(rec, yearIndex).Tier = price Then
                                    Schedule(rec, yearIndex).Adjust = PriceTable.Records(price).Discount
                                End If
                            Next
                        End If
                End Select
                ' Copied here and used after the multipliers, where a non-zero Delta is added to
                ' tranche 1 and described in the remarks.
                Schedule(rec, yearIndex).Delta = Records(rec).MaxRate
                Schedule(rec, yearIndex).IsPaused = Records(rec).IsCapped
                ' Marks starts all False for each cell. Only the tests below set entries.
                ReDim Schedule(rec, yearIndex).Marks(9)
                ' With ShowYearSelector off, baseYear equals SelectedYear, so the right side is just yearIndex.
                ' Marks(0) is then set in year LastPeriod + 1, and Marks(p) one year later per
                ' period.
                If Records(rec).LastPeriod + 1 = yearIndex - FormDataStore.SelectedYear + baseYear Then
                    Schedule(rec, yearIndex).Marks(0) = True
                End If
                Select Case FormDataStore.Parameters(0).ShowYearSelector
                    Case False
                        For period = 1 To 9
                            If Records(rec).LastPeriod + 1 + period - 1 = yearIndex - FormDataStore.SelectedYear + baseYear Then
                                Schedule(rec, yearIndex).Marks(period) = True
                            End If
                        Next
                    Case True
                        For period = 1 To 9
                            ' With ShowYearSelector on, every period is marked in the same year as Marks(0).
                            If Records(rec).LastPeriod + 1 = yearIndex - FormDataStore.SelectedYear + baseYear Then
                                Schedule(rec, yearIndex).Marks(period) = True
                            End If
                        Next
                End Select
                ' Once the year is past LastPeriod + 1, or UseSummerMode is set and Premium is positive, the
                ' record's Premium replaces the tranche factors. Only tranche 1 is written in that
                ' case, so other tranches keep 0 for that period. With ShowYearSelector off, baseYear equals
                ' SelectedYear, and the test reduces to yearIndex > LastPeriod + 1.
                If yearIndex + FormDataStore.SelectedYear - baseYear > Records(rec).LastPeriod + 1 OrElse (FormDataStore.Parameters(0).UseSummerMode And Records(rec).Premium > 0) Then
                    ' The Premium branch writes Factors(0) of tranche 1 only, so it needs at least
                    ' one allocated tranche.
                    Schedule(rec, yearIndex).Tranches(1).Factors(0) = Records(rec).Premium
                Else
                    For bucket = 1 To Schedule(rec, yearIndex).TrancheCount
                        Schedule(rec, yearIndex).Tranches(bucket).Factors(0) = Records(rec).Tranches(bucket).Factor
                    Next
                End If
                ' Unlike the Factors(0) test above, these period tests never check UseSummerMode.
                ' With it set, a cell can show Premium in period 0 and band factors in later
                ' periods.
                Select Case FormDataStore.Parameters(0).ShowYearSelector
                    Case False
                        For period = 1 To 9
                            ' For period p the same switch happens p - 1 years later. Example:
                            ' LastPeriod 3 and yearIndex 6 give Premium for periods 1 to 2 and
                            ' tranche factors from period 3 onward.
                            If yearIndex + FormDataStore.SelectedYear - baseYear - period + 1 > Records(rec).LastPeriod + 1 Then
                                Schedule(rec, yearIndex).Tranches(1).Factors(period) = Records(rec).Premium
                            Else
                                For bucket = 1 To Schedule(rec, yearIndex).TrancheCount
                                    Schedule(rec, yearIndex).Tranches(bucket).Factors(period) = Records(rec).Tranches(bucket).Factor
                                Next
                            End If
                        Next
                    Case True
                        For period = 1 To 9
                            ' With ShowYearSelector on, every period follows the same year test as
                            ' Factors(0), so all ten periods switch to Premium together.
                            If yearIndex + FormDataStore.SelectedYear - baseYear > Records(rec).LastPeriod + 1 Then
                                Schedule(rec, yearIndex).Tranches(1).Factors(period) = Records(rec).Premium
                            Else
                                For bucket = 1 To Schedule(rec, yearIndex).TrancheCount
                                    Schedule(rec, yearIndex).Tranches(bucket).Factors(period) = Records(rec).Tranches(bucket).Factor
                                Next
                            End If
                        Next
                End Select
                ' Escalation applies to whatever was just written into Factors, so a Premium in
                ' tranche 1 is escalated like a band factor unless SkipFirst excludes tranche 1.
                If Records(rec).Inflation <> 1 Then
                    Select Case Records(rec).UsesRetro
                        Case False
                            For bucket = 1 To Schedule(rec, yearIndex).TrancheCount
                                If bucket > 1 OrElse Not Records(rec).SkipFirst Then
                                    ' Non-retro escalation compounds once per year from StartYear
                                    ' to baseYear. Example: Inflation 1.02, StartYear 2020,
                                    ' baseYear 2024 gives 1.02^4 ≈ 1.0824. A StartYear after
                                    ' baseYear gives a negative exponent, so the factor shrinks.
                                    ' Tranche 1 is left out when SkipFirst is set.
                                    Schedule(rec, yearIndex).Tranches(bucket).Factors(0) *= Records(rec).Inflation ^ (baseYear - Records(rec).StartYear)
                                    If Records(rec).Rounding = 2 Then
                                        ' Rounding code 2 rounds to four decimals after each
                                        ' escalation step. Indexation and the multipliers applied
                                        ' later act on the rounded value.
                                        Schedule(rec, yearIndex).Tranches(bucket).Factors(0) = Math.Round(Schedule(rec, yearIndex).Tranches(bucket).Factors(0), 4)
                                    End If
                                End If
                            Next
                        Case True
                            steps = 0
                            ' Retro escalation counts two steps for every full year from StartYear
                            ' up to but not including baseYear. In baseYear itself it adds one
                            ' more step for each of ReviewA and ReviewB that startHour has passed.
                            ' Example: StartYear 2022, baseYear 2024, startHour 5000, ReviewA
                            ' 4344, ReviewB 8000 gives 2 + 2 + 1 = 5 steps. With Inflation 1.01
                            ' that is 1.01^5 ≈ 1.051. If StartYear is after baseYear the loop
                            ' never runs and steps stays 0.
                            For yr = Records(rec).StartYear To baseYear
                                If yr < baseYear Then
                                    steps += 2
                                Else
                                    If startHour > Records(rec).ReviewA Then
                                        steps += 1
                                    End If
                                    If startHour > Records(rec).ReviewB Then
                                        steps += 1
                                    End If
                                End If
                            Next
                            For bucket = 1 To Schedule(rec, yearIndex).TrancheCount
                                If bucket > 1 OrElse Not Records(rec).SkipFirst Then
                                    ' The step count is the same for every tranche of the cell, so
                                    ' it is computed once before this loop.
                                    Schedule(rec, yearIndex).Tranches(bucket).Factors(0) *= Records(rec).Inflation ^ steps
                                    If Records(rec).Rounding = 2 Then
                                        Schedule(rec, yearIndex).Tranches(bucket).Factors(0) = Math.Round(Schedule(rec, yearIndex).Tranches(bucket).Factors(0), 4)
                                    End If
                                End If
                            Next
                    End Select
                    Select Case Records(rec).UsesRetro
                        Case False
                            For period = 1 To 9
                                For bucket = 1 To Schedule(rec, yearIndex).TrancheCount
                                    If bucket > 1 OrElse Not Records(rec).SkipFirst Then
                                        Select Case FormDataStore.Parameters(0).ShowYearSelector
                                            Case False
                                                ' With ShowYearSelector off, period p is escalated p - 1 years
                                                ' beyond baseYear, so period 1 matches Factors(0).
                                                ' With ShowYearSelector on, every period uses the baseYear
                                                ' exponent and stays flat.
                                                Schedule(rec, yearIndex).Tranches(bucket).Factors(period) *= Records(rec).Inflation ^ (period - 1 + baseYear - Records(rec).StartYear)
                                            Case True
                                                Schedule(rec, yearIndex).Tranches(bucket).Factors(period) *= Records(rec).Inflation ^ (baseYear - Records(rec).StartYear)
                                        End Select
                                        If Records(rec).Rounding = 2 Then
                                            Schedule(rec, yearIndex).Tranches(bucket).Factors(period) = Math.Round(Schedule(rec, yearIndex).Tranches(bucket).Factors(period), 4)
                                        End If
                                    End If
                                Next
                            Next
                        Case True
                            For period = 1 To 9
                                steps = 0
                                ' Same step count for each following period, with the year
                                ' boundary moved to baseYear + period - 1. Period 1 therefore gets
                                ' the same count as Factors(0), and each later period adds two
                                ' more. Because startHour is compared again in the last year, the
                                ' review steps depend on where the run starts.
                                For yr = Records(rec).StartYear To baseYear + period - 1
                                    ' Example: StartYear 2022, baseYear 2024 and period 3 move the
                                    ' boundary to 2026. Years 2022 to 2025 add 8 steps, and the
                                    ' review checks in 2026 add up to 2 more.
                                    If yr < baseYear + period - 1 Then
                                        steps += 2
                                    Else
                                        If startHour > Records(rec).ReviewA Then
                                            steps += 1
                                        End If
                                        If startHour > Records(rec).ReviewB Then
                                            steps += 1
                                        End If
                                    End If
                                Next
                                For bucket = 1 To Schedule(rec, yearIndex).TrancheCount
                                    If bucket > 1 OrElse Not Records(rec).SkipFirst Then
                                        Select Case FormDataStore.Parameters(0).ShowYearSelector
                                            Case False
                                                Schedule(rec, yearIndex).Tranches(bucket).Factors(period) *= Records(rec).Inflation ^ steps
                                            Case True
                                                ' With ShowYearSelector on, the retro case uses the
                                                ' plain year difference for periods 1 to 9 and not
                                                ' the step count. These periods can therefore differ
                                                ' from Factors(0), which did use steps.
                                                Schedule(rec, yearIndex).Tranches(bucket).Factors(period) *= Records(rec).Inflation ^ (baseYear - Records(rec).StartYear)
                                        End Select
                                        If Records(rec).Rounding = 2 Then
                                            Schedule(rec, yearIndex).Tranches(bucket).Factors(period) = Math.Round(Schedule(rec, yearIndex).Tranches(bucket).Factors(period), 4)
                                        End If
                                    End If
                                Next
                            Next
                    End Select
                End If
                ' The remaining steps run per period: indexation, flow temperature factors, price
                ' table multipliers, Adjust, Delta and then display text. Remark text is added
                ' only in period 0.
                For period = 0 To 9
                    For bucket = 1 To Schedule(rec, yearIndex).TrancheCount
                        ' Indexation is measured against the system clock year, not baseYear.
                        ' Example: Indexation 0.02, calendar year 2027, clock year 2025 gives
                        ' 1.02^2 = 1.0404. Years before the clock year get a negative exponent,
                        ' and the same input gives different results in another year. All ten
                        ' periods of a cell use the same exponent.
                        Schedule(rec, yearIndex).Tranches(bucket).Factors(period) *= (1 + Records(rec).Indexation) ^ (yearIndex + FormDataStore.SelectedYear - 1 - Year(Now))
                    Next
                    ' These two multipliers apply to every tranche and period and add no remark
                    ' text.
                    For bucket = 1 To Schedule(rec, yearIndex).TrancheCount
                        If Records(rec).ApplyFactorA Then
                            Schedule(rec, yearIndex).Tranches(bucket).Factors(period) *= FormDataStore.Parameters(0).MinFlowTemperature
                        End If
                        If Records(rec).ApplyFactorB Then
                            Schedule(rec, yearIndex).Tranches(bucket).Factors(period) *= FormDataStore.Parameters(0).MaxFlowTemperature
                        End If
                    Next
                    ' The text for each multiplier is appended only for period 0, and before the
                    ' multiplication. It therefore shows the factor as it stood and the multiplier
                    ' separately. Moving the multiplication above the text would print the product
                    ' instead.
                    If Schedule(rec, yearIndex).ShowB Then
                        For bucket = 1 To Schedule(rec, yearIndex).TrancheCount
                            If period = 0 Then
                                For lang = 1 To 5
                                    Select Case CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive
                                        Case False
                                            Schedule(rec, yearIndex).Tranches(bucket).Notes(lang) &= StringTable.TextTable245(lang) & StringTable2.chy(643507251) & Format(PriceTable.Records(Schedule(rec, yearIndex).Tier).Minimum, StringTable2.chy(643015396)) & StringTable2.chy(643507284) & Format(Schedule(rec, yearIndex).Tranches(bucket).Factors(period), StringTable2.chy(643018854) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & StringTable2.chy(643507225) & StringResources.LabelSet3(FormTextLoader.StepCounter)) & StringTable2.chy(643507213)
                                        Case True
                                            Schedule(rec, yearIndex).Tranches(bucket).Notes(lang) &= StringTable.TextTable245(lang) & StringTable2.chy(643507251) & Format(PriceTable.Records(Schedule(rec, yearIndex).Tier).Minimum, StringTable2.chy(643015396)) & StringTable2.chy(643507284) & Format(Schedule(rec, yearIndex).Tranches(bucket).Factors(period) * 100, StringTable2.chy(643018854) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit & StringTable2.chy(643507225) & StringResources.LabelSet3(FormTextLoader.StepCounter)) & StringTable2.chy(643507213)
                                    End Select
                                Next
                            End If
                            ' Tier serves directly as the PriceTable.Records index, so the
                            ' multiplier comes from the row numbered Tier.
                            Schedule(rec, yearIndex).Tranches(bucket).Factors(period) *= PriceTable.Records(Schedule(rec, yearIndex).Tier).Minimum
                        Next
                    End If
                    If Schedule(rec, yearIndex).ShowC Then
                        If period = 0 Then
                            For lang = 1 To 5
                                Select Case CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive
                                    Case False
                                        ' The ShowC text quotes tranche 1 only, but the multiplier
                                        ' below is applied to every tranche.
                                        Schedule(rec, yearIndex).Remarks(lang) &= StringTable.TextTable245(lang) & StringTable2.chy(643507251) & Format(PriceTable.Records(Schedule(rec, yearIndex).Tier).Maximum, StringTable2.chy(643015396)) & StringTable2.chy(643507284) & Format(Schedule(rec, yearIndex).Tranches(1).Factors(period), StringTable2.chy(643015384) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & StringTable2.chy(643507225) & StringResources.LabelSet3(FormTextLoader.StepCounter)) & StringTable2.chy(643507213)
                                    Case True
                                        Schedule(rec, yearIndex).Remarks(lang) &= StringTable.TextTable245(lang) & StringTable2.chy(643507251) & Format(PriceTable.Records(Schedule(rec, yearIndex).Tier).Maximum, StringTable2.chy(643015396)) & StringTable2.chy(643507284) & Format(Schedule(rec, yearIndex).Tranches(1).Factors(period) * 100, StringTable2.chy(643018854) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit & StringTable2.chy(643507225) & StringResources.LabelSet3(FormTextLoader.StepCounter)) & StringTable2.chy(643507213)
                                End Select
                            Next
                        End If
                        ' The ShowC multiplier scales every tranche, even though its text above
                        ' quotes tranche 1.
                        For bucket = 1 To Schedule(rec, yearIndex).TrancheCount
                            Schedule(rec, yearIndex).Tranches(bucket).Factors(period) *= PriceTable.Records(Schedule(rec, yearIndex).Tier).Maximum
                        Next
                    End If
                    ' As with ShowB, the text is written per tranche before the multiplication, so
                    ' it shows the factor before the Typical value is applied.
                    If Schedule(rec, yearIndex).ShowE Then
                        For bucket = 1 To Schedule(rec, yearIndex).TrancheCount
                            If period = 0 Then
                                For lang = 1 To 5
                                    Select Case CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive
                                        Case False
                                            Schedule(rec, yearIndex).Tranches(bucket).Notes(lang) &= StringTable.TextTable245(lang) & StringTable2.chy(643507251) & Format(PriceTable.Records(Schedule(rec, yearIndex).Tier).Typical, StringTable2.chy(643015396)) & StringTable2.chy(643507284) & Format(Schedule(rec, yearIndex).Tranches(bucket).Factors(period), StringTable2.chy(643015384) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & StringTable2.chy(643507225) & StringResources.LabelSet3(FormTextLoader.StepCounter)) & StringTable2.chy(643507213)
                                        Case True
                                            Schedule(rec, yearIndex).Tranches(bucket).Notes(lang) &= StringTable.TextTable245(lang) & StringTable2.chy(643507251) & Format(PriceTable.Records(Schedule(rec, yearIndex).Tier).Typical, StringTable2.chy(643015396)) & StringTable2.chy(643507284) & Format(Schedule(rec, yearIndex).Tranches(bucket).Factors(period) * 100, StringTable2.chy(643018854) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit & StringTable2.chy(643507225) & StringResources.LabelSet3(FormTextLoader.StepCounter)) & StringTable2.chy(643507213)
                                    End Select
                                Next
                            End If
                            Schedule(rec, yearIndex).Tranches(bucket).Factors(period) *= PriceTable.Records(Schedule(rec, yearIndex).Tier).Typical
                        Next
                    End If
                    ' Stages 5 and 6 never apply Adjust. Elsewhere it applies only to Category 3
                    ' and only to tranche 1. An Adjust of 0 passes the >= 0 test, so it multiplies
                    ' the factor by zero.
                    Select Case DatabaseHelper.StageIndex
                        Case 5, 6
                        Case Else
                            ' Adjust of exactly 0 would zero tranche 1, so Category 3 cells that
                            ' matched no tier or base rate end with a zero factor.
                            If Records(rec).Category = 3 And Schedule(rec, yearIndex).Adjust >= 0 Then
                                If period = 0 Then
                                    For lang = 1 To 5
                                        Select Case CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive
                                            Case False
                                                Schedule(rec, yearIndex).Remarks(lang) &= StringTable.TextTable245(lang) & StringTable2.chy(643507251) & Format(Schedule(rec, yearIndex).Adjust, StringTable2.chy(643530957)) & StringTable2.chy(643507284) & Format(Schedule(rec, yearIndex).Tranches(1).Factors(period), StringTable2.chy(643015384) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & StringTable2.chy(643507225) & StringResources.LabelSet3(FormTextLoader.StepCounter)) & StringTable2.chy(643507213)
                                            Case True
                                                Schedule(rec, yearIndex).Remarks(lang) &= StringTable.TextTable245(lang) & StringTable2.chy(643507251) & Format(Schedule(rec, yearIndex).Adjust, StringTable2.chy(643530957)) & StringTable2.chy(643507284) & Format(Schedule(rec, yearIndex).Tranches(1).Factors(period) * 100, StringTable2.chy(643018854) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit & StringTable2.chy(643507225) & StringResources.LabelSet3(FormTextLoader.StepCounter)) & StringTable2.chy(643507213)
                                        End Select
                                    Next
                                End If
                                ' Only tranche 1 is scaled, so in a multi-band Category 3 record
                                ' the other bands keep their unadjusted factor.
                                Schedule(rec, yearIndex).Tranches(1).Factors(period) *= Schedule(rec, yearIndex).Adjust
                            End If
                    End Select
                    ' Delta is added after every multiplier, so it is not scaled by escalation,
                    ' indexation or the price table. It is added to tranche 1 only.
                    If Schedule(rec, yearIndex).Delta <> 0 Then
                        If period = 0 Then
                            For lang = 1 To 5
                                Select Case CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive
                                    Case False
                                        Schedule(rec, yearIndex).Remarks(lang) &= StringTable.TextTable245(lang) & StringTable2.chy(643507251) & Format(Schedule(rec, yearIndex).Tranches(1).Factors(period), StringTable2.chy(643015384) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & StringTable2.chy(643015374)) & StringTable2.chy(643015356) & Format(Schedule(rec, yearIndex).Delta, StringTable2.chy(643499764) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & StringTable2.chy(643015374)) & StringTable2.chy(643015345)
                                    Case True
                                        Schedule(rec, yearIndex).Remarks(lang) &= StringTable.TextTable245(lang) & StringTable2.chy(643507251) & Format(Schedule(rec, yearIndex).Tranches(1).Factors(period) * 100, StringTable2.chy(643018854) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit & StringTable2.chy(643015374)) & StringTable2.chy(643015356) & Format(Schedule(rec, yearIndex).Delta * 100, StringTable2.chy(643507242) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit & StringTable2.chy(643015374)) & StringTable2.chy(643015345)
                                End Select
                            Next
                        End If
                        ' Delta is applied once per period, after the remark for period 0 quotes
                        ' the factor before the addition.
                        Schedule(rec, yearIndex).Tranches(1).Factors(period) += Schedule(rec, yearIndex).Delta
                    End If
                    ' Display text depends on two flags. Without IsBalloon and IsInterestOnly,
                    ' every band gets a grid entry. With IsInterestOnly, only a single band gets
                    ' one, using a different label set. With IsBalloon, tranche 1 or Details gets
                    ' fixed text.
                    For lang = 1 To 5
                        If Not Records(rec).IsBalloon Then
                            If Not Records(rec).IsInterestOnly Then
                                If Schedule(rec, yearIndex).TrancheCount = 1 Then
                                    Select Case CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive
                                        Case False
                                            Schedule(rec, yearIndex).Tranches(1).Grid(lang, period) = Format(Schedule(rec, yearIndex).Tranches(1).Factors(period), StringTable2.chy(643513917)) & StringTable2.chy(643529776) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & StringTable2.chy(643507225) & StringResources.LabelSet3(FormTextLoader.StepCounter)
                                        Case True
                                            Schedule(rec, yearIndex).Tranches(1).Grid(lang, period) = Format(Schedule(rec, yearIndex).Tranches(1).Factors(period) * 100, StringTable2.chy(643513917)) & StringTable2.chy(643529776) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit & StringTable2.chy(643507225) & StringResources.LabelSet3(FormTextLoader.StepCounter)
                                    End Select
                                Else
                                    ' With several bands, Details gets a fixed heading and each
                                    ' band's Grid gets its own formatted factor.
                                    Schedule(rec, yearIndex).Details(lang) = StringTable.TextTable246(lang)
                                    For bucket = 1 To Schedule(rec, yearIndex).TrancheCount
                                        Select Case CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive
                                            Case False
                                                Schedule(rec, yearIndex).Tranches(bucket).Grid(lang, period) = Format(Schedule(rec, yearIndex).Tranches(bucket).Factors(period), StringTable2.chy(643513917)) & StringTable2.chy(643529776) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & StringTable2.chy(643507225) & StringResources.LabelSet3(FormTextLoader.StepCounter)
                                            Case True
                                                Schedule(rec, yearIndex).Tranches(bucket).Grid(lang, period) = Format(Schedule(rec, yearIndex).Tranches(bucket).Factors(period) * 100, StringTable2.chy(643513917)) & StringTable2.chy(643529776) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit & StringTable2.chy(643507225) & StringResources.LabelSet3(FormTextLoader.StepCounter)
                                        End Select
                                    Next
                                End If
                            Else
                                If Schedule(rec, yearIndex).TrancheCount = 1 Then
                                    Select Case CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive
                                        Case False
                                            Schedule(rec, yearIndex).Tranches(1).Grid(lang, period) = Format(Schedule(rec, yearIndex).Tranches(1).Factors(period), StringTable2.chy(643513917)) & StringTable2.chy(643529776) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & StringTable2.chy(643507225) & StringResources.LabelSet4(FormTextLoader.StepCounter)
                                        Case True
                                            Schedule(rec, yearIndex).Tranches(1).Grid(lang, period) = Format(Schedule(rec, yearIndex).Tranches(1).Factors(period) * 100, StringTable2.chy(643513917)) & StringTable2.chy(643529776) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit & StringTable2.chy(643507225) & StringResources.LabelSet4(FormTextLoader.StepCounter)
                                    End Select
                                Else
                                    ' With IsInterestOnly and several bands, only Details is set
                                    ' and the band Grid entries stay Nothing.
                                    Schedule(rec, yearIndex).Details(lang) = StringTable.TextTable246(lang)
                                End If
                            End If
                        Else
                            If Schedule(rec, yearIndex).ShowA Then
                                Schedule(rec, yearIndex).Tranches(1).Grid(lang, period) = StringTable2.chy(643015338) & StringTable.TextTable247(lang)
                            ElseIf Schedule(rec, yearIndex).HasMarkA Or Schedule(rec, yearIndex).HasMarkB Or Schedule(rec, yearIndex).HasMarkC Then
                                Schedule(rec, yearIndex).Tranches(1).Grid(lang, period) = StringTable2.chy(643015322) & StringTable.TextTable247(lang) & StringTable2.chy(643015310)
                            ElseIf Schedule(rec, yearIndex).Tranches(1).Factors(period) = 5700 * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price Then
                                Schedule(rec, yearIndex).Tranches(1).Grid(lang, period) = StringTable2.chy(643015298)
                            Else
                                ' Details is reassigned on every period pass, so after the loop it
                                ' holds the text for period 9.
                                Schedule(rec, yearIndex).Details(lang) = Format(Schedule(rec, yearIndex).Tranches(1).Factors(period), StringTable2.chy(643506724) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name) & StringTable2.chy(643529776) & StringTable.TextTable248(lang)
                            End If
                        End If
                    Next
                Next
                ' Remarks already holds any ShowC, Adjust and Delta text from period 0, and the
                ' texts below append after it in this fixed order.
                For lang = 1 To 5
                    If Records(rec).Indexation <> 0 Then
                        Schedule(rec, yearIndex).Remarks(lang) = Schedule(rec, yearIndex).Remarks(lang) & StringTable.TextTable162(lang) & StringTable2.chy(643507085) & Format(Records(rec).Indexation, StringTable2.chy(643506936)) & StringTable2.chy(643529776) & StringResources.LabelSet6(FormTextLoader.StepCounter) & StringTable2.chy(643529776)
                    End If
                    If Schedule(rec, yearIndex).HasPayment And Not Schedule(rec, yearIndex).HasFee Then
                        Schedule(rec, yearIndex).Remarks(lang) = Schedule(rec, yearIndex).Remarks(lang) & StringTable.TextTable249(lang)
                    End If
                    If Schedule(rec, yearIndex).HasFee Then
                        Schedule(rec, yearIndex).Remarks(lang) = Schedule(rec, yearIndex).Remarks(lang) & StringTable.TextTable250(lang)
                    End If
                    ' A positive Fee adds a remark except for Kind 8 records.
                    If Records(rec).Fee > 0 Then
                        Select Case Records(rec).Kind
                            Case 8
                            Case Else
                                Schedule(rec, yearIndex).Remarks(lang) = Schedule(rec, yearIndex).Remarks(lang) & StringTable.TextTable252(lang) & StringTable2.chy(643529776) & Format(Records(rec).Fee, StringTable2.chy(643530957)) & StringTable2.chy(643529776) & StringTable.TextTable018(lang) & StringTable2.chy(643529776)
                        End Select
                    End If
                    If Schedule(rec, yearIndex).Payment > 0 Then
                        Schedule(rec, yearIndex).Remarks(lang) = Schedule(rec, yearIndex).Remarks(lang) & StringTable.TextTable075(lang) & StringTable2.chy(643529776) & StringTable.TextTable253(lang) & StringTable2.chy(643529776) & CStr(Schedule(rec, yearIndex).Payment) & StringTable2.chy(643016048)
                    End If
                    ' Cap, Term, Ceiling and LastPeriod at or above these thresholds produce no
                    ' text.
                    If Schedule(rec, yearIndex).Cap < 99999 Then
                        Schedule(rec, yearIndex).Remarks(lang) = Schedule(rec, yearIndex).Remarks(lang) & StringTable.TextTable075(lang) & StringTable2.chy(643529776) & StringTable.TextTable255(lang) & StringTable2.chy(643529776) & CStr(Schedule(rec, yearIndex).Cap) & StringTable2.chy(643016048)
                    End If
                    If Schedule(rec, yearIndex).Term < 999999 Then
                        Schedule(rec, yearIndex).Remarks(lang) = Schedule(rec, yearIndex).Remarks(lang) & StringTable.TextTable254(lang) & StringTable2.chy(643529776) & CStr(Schedule(rec, yearIndex).Term) & StringTable2.chy(643529776) & StringTable.TextTable017(lang) & StringTable2.chy(643507213)
                    End If
                    If Schedule(rec, yearIndex).Ceiling < 999999 Then
                        Schedule(rec, yearIndex).Remarks(lang) = Schedule(rec, yearIndex).Remarks(lang) & StringTable.TextTable254(lang) & StringTable2.chy(643529776) & CStr(Schedule(rec, yearIndex).Ceiling) & StringTable2.chy(643529776) & StringTable.TextTable262(lang) & StringTable2.chy(643507213)
                    End If
                    ' The last-period remark appears only when LastPeriod is below 99 and there is
                    ' no Premium. With a Premium, the next block describes the switch instead.
                    If Records(rec).LastPeriod < 99 And Records(rec).Premium = 0 Then
                        Schedule(rec, yearIndex).Remarks(lang) = Schedule(rec, yearIndex).Remarks(lang) & StringTable.TextTable254(lang) & StringTable2.chy(643529776) & CStr(Records(rec).LastPeriod) & StringTable2.chy(643529776) & StringTable.TextTable038(lang) & StringTable2.chy(643507213)
                    End If
                    ' The Premium remark names the switch year as LastPeriod + 1 and always uses
                    ' the entry's Unit. When IsActive is set, the amount is multiplied by 100.
                    If Records(rec).Premium > 0 Then
                        Select Case CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive
                            Case False
                                Schedule(rec, yearIndex).Remarks(lang) = Schedule(rec, yearIndex).Remarks(lang) & StringTable.TextTable256(lang) & StringTable2.chy(643529776) & CStr(Records(rec).LastPeriod + 1) & StringTable2.chy(643507213) & StringTable.TextTable037(lang) & StringTable.TextTable368(lang) & StringTable2.chy(643498760) & Format(Records(rec).Premium, StringTable2.chy(643513917)) & StringTable2.chy(643529776) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit & StringTable2.chy(643507225) & StringResources.LabelSet12(FormTextLoader.StepCounter)
                            Case True
                                Schedule(rec, yearIndex).Remarks(lang) = Schedule(rec, yearIndex).Remarks(lang) & StringTable.TextTable256(lang) & StringTable2.chy(643529776) & CStr(Records(rec).LastPeriod + 1) & StringTable2.chy(643507213) & StringTable.TextTable037(lang) & StringTable.TextTable368(lang) & StringTable2.chy(643498760) & Format(Records(rec).Premium * 100, StringTable2.chy(643513917)) & StringTable2.chy(643529776) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit & StringTable2.chy(643507225) & StringResources.LabelSet12(FormTextLoader.StepCounter)
                        End Select
                    End If
                    If Records(rec).IsCompounded Then
                        Schedule(rec, yearIndex).Remarks(lang) = Schedule(rec, yearIndex).Remarks(lang) & StringTable.TextTable257(lang) & StringTable2.chy(643507213)
                    End If
                    If Records(rec).MinFee > 0 Then
                        Schedule(rec, yearIndex).Remarks(lang) = Schedule(rec, yearIndex).Remarks(lang) & StringTable.TextTable259(lang) & StringTable2.chy(643529776) & Format(Records(rec).MinFee, StringTable2.chy(643530957)) & StringTable2.chy(643529776) & StringTable.TextTable067(lang) & StringTable2.chy(643507213)
                    End If
                    ' The test reads Descriptions but appends Titles. Both name the same array. VB
                    ' compares Nothing as equal to String.Empty, so a missing text is skipped as
                    ' well.
                    If Records(rec).Descriptions(lang) <> String.Empty Then
                        Schedule(rec, yearIndex).Remarks(lang) = Schedule(rec, yearIndex).Remarks(lang) & Schedule(rec, yearIndex).Titles(lang)
                    End If
                    ' With one tranche the notes are overwritten with Remarks, so text appended to
                    ' Tranches(1).Notes earlier in this cell is replaced. With several tranches
                    ' Remarks is appended to each tranche's notes instead.
                    Select Case Schedule(rec, yearIndex).TrancheCount
                        Case 1
                            Schedule(rec, yearIndex).Tranches(1).Notes(lang) = Schedule(rec, yearIndex).Remarks(lang)
                        Case Else
                            For bucket = 1 To Schedule(rec, yearIndex).TrancheCount
                                Schedule(rec, yearIndex).Tranches(bucket).Notes(lang) &= Schedule(rec, yearIndex).Remarks(lang)
                            Next
                    End Select
                Next
            Next
        Next
        ' A period factor still at 0 is taken to mean unset and gets the period-0 value, so a real
        ' zero price for a later period cannot survive. Cells skipped by the filters have
        ' TrancheCount 0, so the inner loop does nothing for them.
        For period = 1 To 9
            ' This fill runs after every cell is built, so it also covers periods that escalation
            ' or Premium handling left at 0, such as tranches 2 and higher in Premium years.
            For rec = 1 To RecordCount
                For yearIndex = 1 To Utilities2.StatusCode
                    For bucket = 1 To Schedule(rec, yearIndex).TrancheCount
                        If Schedule(rec, yearIndex).Tranches(bucket).Factors(period) = 0 Then
                            Schedule(rec, yearIndex).Tranches(bucket).Factors(period) = Schedule(rec, yearIndex).Tranches(bucket).Factors(0)
                        End If
                    Next
                Next
            Next
        Next
        ' Count holds Term1 for 2021 and 2022, Term2 for 2023 and 2024, and Term3 for later years.
        ' A term of exactly 8760 leaves the year unset. Any year still at 0, including years
        ' before 2021, gets 8760. This runs for skipped records too.
        For rec = 1 To RecordCount
            ' Count was reset by the ReDim at the top, so these assignments start from 0 on each
            ' build.
            If Records(rec).Term1 <> 8760 Then
                For yearIndex = 1 To Utilities2.StatusCode
                    ' These calendar years are built from baseYear, while Flagged and Deadline use
                    ' SelectedYear. The two differ only when ShowYearSelector is set.
                    If baseYear + yearIndex - 1 = 2021 Or baseYear + yearIndex - 1 = 2022 Then
                        Schedule(rec, yearIndex).Count = Records(rec).Term1
                    End If
                Next
            End If
            If Records(rec).Term2 <> 8760 Then
                For yearIndex = 1 To Utilities2.StatusCode
                    If baseYear + yearIndex - 1 = 2023 Or baseYear + yearIndex - 1 = 2024 Then
                        Schedule(rec, yearIndex).Count = Records(rec).Term2
                    End If
                Next
            End If
            If Records(rec).Term3 <> 8760 Then
                For yearIndex = 1 To Utilities2.StatusCode
                    If baseYear + yearIndex - 1 > 2024 Then
                        Schedule(rec, yearIndex).Count = Records(rec).Term3
                    End If
                Next
            End If
            ' After this loop no Count is 0. A Term of 8760 and an unset year both end at 8760.
            For yearIndex = 1 To Utilities2.StatusCode
                If Schedule(rec, yearIndex).Count = 0 Then
                    Schedule(rec, yearIndex).Count = 8760
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Builds two fixed rows for every year. Row 1 uses factor StorageCapacity and row 2 uses StorageLossRate. Every hour
    ''' is marked active and no period is marked. The value argument is not read.
    ''' </summary>
    Sub InitializeDefaults(ByVal value As Single)
        'Anlagendatenbank initialisieren
        ScheduleLength = 2
        ' The schedule is rebuilt with two rows. RecordCount and Records are left as they were, so
        ' RecordCount can differ from ScheduleLength afterwards.
        ReDim Schedule(ScheduleLength, Utilities2.StatusCode)
        Dim selectedYear, period, row, lang, bucket, hour, yearIndex, lastYear As Integer
        selectedYear = FormDataStore.SelectedYear
        lang = 1
        lastYear = Utilities2.StatusCode
        ' lang starts at 1 here, so this loop begins at year 1.
        For yearIndex = lang To lastYear
            For row = 1 To 2
                ReDim Schedule(row, yearIndex).Headers(5)
                ReDim Schedule(row, yearIndex).Remarks(5)
                ReDim Schedule(row, yearIndex).Details(5)
                Schedule(row, yearIndex).Index = row
                Schedule(row, yearIndex).Tier = 0
                Schedule(row, yearIndex).TrancheCount = 1
                ' One tranche is allocated, plus slot 0. Both get Lines, Notes, Grid and Factors
                ' arrays below, although only slot 1 receives factor values.
                ReDim Schedule(row, yearIndex).Tranches(Schedule(row, yearIndex).TrancheCount)
                For bucket = 0 To 1
                    ReDim Schedule(row, yearIndex).Tranches(bucket).Lines(5)
                    ReDim Schedule(row, yearIndex).Tranches(bucket).Notes(5)
                    ReDim Schedule(row, yearIndex).Tranches(bucket).Grid(5, 9)
                    ReDim Schedule(row, yearIndex).Tranches(bucket).Factors(9)
                Next
                Schedule(row, yearIndex).Tranches(1).LowerLimit = 0
                ' An upper limit of 999999 and the Cap, Term and Ceiling values below all sit at
                ' or above the thresholds at which BuildSchedule writes no remark text.
                Schedule(row, yearIndex).Tranches(1).UpperLimit = 999999
                Schedule(row, yearIndex).Payment = 0
                Schedule(row, yearIndex).Cap = 99999
                Schedule(row, yearIndex).HasPayment = False
                Schedule(row, yearIndex).HasFlag = False
                Schedule(row, yearIndex).Term = 999999
                Schedule(row, yearIndex).Fee = 0
                Schedule(row, yearIndex).HasFee = False
                Schedule(row, yearIndex).Ceiling = 999999
                Schedule(row, yearIndex).IsEnabled = True
                Schedule(row, yearIndex).HasFlag = True
                For period = 0 To 9
                    ' Each row writes the same value into all ten periods. IsRevised is True only
                    ' on row 2, which separates the rows.
                    Select Case row
                        Case = 1
                            Schedule(row, yearIndex).Tranches(1).Factors(period) = FormDataStore.Parameters(0).StorageCapacity
                            Schedule(row, yearIndex).IsRevised = False
                        Case = 2
                            Schedule(row, yearIndex).Tranches(1).Factors(period) = FormDataStore.Parameters(0).StorageLossRate
                            Schedule(row, yearIndex).IsRevised = True
                    End Select
                Next

                For lang = 1 To 5
                    Select Case row
                        Case = 1
                            ' Row 1's header includes the selected price table entry's Name, and
                            ' row 2's header does not.
                            Schedule(row, yearIndex).Headers(lang) = StringTable.TextTable411(lang) + StringTable2.chy(643508141) + CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name + StringTable2.chy(643508132)
                        Case = 2
                            Schedule(row, yearIndex).Headers(lang) = StringTable.TextTable411(lang) + StringTable2.chy(643508222)
                    End Select
                Next
                For bucket = 0 To 1
                    For lang = 1 To 5
                        Schedule(row, yearIndex).Tranches(bucket).Lines(lang) = Schedule(row, yearIndex).Headers(lang)
                        ' Remarks and Details were never filled in this method, so Notes and every
                        ' Grid entry receive Nothing.
                        Schedule(row, yearIndex).Tranches(bucket).Notes(lang) = Schedule(row, yearIndex).Remarks(lang)
                        For period = 0 To 9
                            Schedule(row, yearIndex).Tranches(bucket).Grid(lang, period) = Schedule(row, yearIndex).Details(lang)
                        Next
                    Next
                Next
                ' A fresh Boolean array is already all False. The loop below makes that state
                ' explicit.
                ReDim Schedule(row, yearIndex).Marks(9)
                For period = 0 To 9
                    Schedule(row, yearIndex).Marks(period) = False
                Next
                'Peak-Shaving-Initialisierung (8760 Felder => Index 0-8760, Besser Initialisierung im Programmablauf höchst selten benötgit!)
                ReDim Schedule(row, yearIndex).ActiveMonths(8760)
                ' Every hour from 1 to 8760 is marked, while BuildSchedule marks only the hours
                ' outside a window. Index 0 stays False.
                For hour = 1 To 8760
                    Schedule(row, yearIndex).ActiveMonths(hour) = True
                Next
            Next
        Next

    End Sub
    ''' <summary>
    ''' Keeps the year dimension so that code indexing Schedule(0, year) still works on an empty
    ''' schedule.
    ''' </summary>
    Sub ClearSchedule()
        ' Only the record dimension shrinks to 0. Any cell code reads after this is a default
        ' ScheduleCell with no arrays allocated.
        ReDim Schedule(0, Utilities2.StatusCode)
        ' RecordCount and Records are left untouched, so only ScheduleLength signals the empty
        ' state.
        ScheduleLength = 0
    End Sub
    ''' <summary>
    ''' Appends bands to master records from a query keyed by the record's position in Records, not
    ''' its Id. It adds to the existing TrancheCount, so it relies on Load having just rebuilt
    ''' Records. A master with no rows keeps TrancheCount 0.
    ''' </summary>
    Sub LoadTranches()
        Dim command As SQLite.SQLiteCommand
        Dim reader As SQLite.SQLiteDataReader
        Dim connection As New SQLite.SQLiteConnection
        Dim index As Integer

        command = New SQLite.SQLiteCommand

        connection.ConnectionString = Utilities2.ServerAddress
        Try
            connection.Open()
            ' Each master record issues its own query. Non-master records are skipped and keep the
            ' single band set in Load.
            For index = 1 To RecordCount
                ' With on an array element works on the element itself, so the band count and
                ' arrays written here are stored back in Records.
                With Records(index)
                    'Abfrage Lastgangdaten
                    If .IsMaster Then
                        command.Connection = connection
                        ' The record's position is appended to the query text as a number, which
                        ' ties the band rows to the order of the earlier row query.
                        command.CommandText = StringTable2.chy(643016036) & index

                        reader = command.ExecuteReader

                        While reader.Read
                            .TrancheCount = .TrancheCount + 1
                            ' ReDim Preserve grows the array by one slot per row and keeps the
                            ' bands already read. Slot 0 remains unused.
                            ReDim Preserve .Tranches(.TrancheCount)
                            ' Band columns are read with GetDouble here, whereas Load reads the
                            ' single band with GetDecimal.
                            .Tranches(.TrancheCount).LowerRate = reader.GetDouble(0)
                            .Tranches(.TrancheCount).UpperRate = reader.GetDouble(1)
                            ' Same stage 7 rescaling as in Load, applied to each band factor.
                            Select Case DatabaseHelper.StageIndex
                                ' Unlike Load, stage 7 always divides by entry 3's price and
                                ' multiplies by the selected entry's price, even when entry 3 is
                                ' the one selected. Example: stored 0.20, entry 3 price 2,
                                ' selected price 3 gives 0.30.
                                Case = 7
                                    .Tranches(.TrancheCount).Factor = (reader.GetDouble(2) / CatalogLoader.Entries(3).Price * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price)
                                Case Else
                                    .Tranches(.TrancheCount).Factor = (reader.GetDouble(2) * CatalogLoader.Entries(CatalogLoader.SelectedIndex).Price)
                            End Select
                        End While
                        ' The reader is closed before the next master's query, because the shared
                        ' command and connection allow only one open reader.
                        reader.Close()

                    End If

                End With
            Next

        Catch ex As Exception
            ' A failure stops band loading at the current record. Masters before it keep their
            ' bands, and the rest keep TrancheCount 0.
            MessageBox.Show(ex.Message)
            connection.Close()
        End Try
        connection.Close()

    End Sub
End Module
