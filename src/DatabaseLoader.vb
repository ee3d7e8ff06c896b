' Reads profile, item, monthly and curve data from SQLite databases into module-level arrays that
' the rest of the program reads directly, and offers small numeric and form helpers. Each loader
' first runs a count query and sizes its array with ReDim to that count. It then runs a row query
' and fills slots 1 through the count, leaving slot 0 unused. LoadAllData fills Profiles from two
' connections, matching rows by position. LoadSelectedData fills Items and MonthlyRecords for the
' current DatabaseHelper.StageIndex and computes summary averages, which FillItemList needs before
' it can run.
Imports System.Data.SQLite

Module DatabaseLoader

    ''' <summary>
    ''' Profiles is 1-based: slot 0 stays default, e.g. ProfileCount 3 gives indices 0 to 3 with
    ''' data in 1 to 3.
    ''' </summary>
    Public Profiles() As ProfileRecord
    Public Items() As ItemRecord
    Public MonthlyRecords() As MonthlyRecord
    Public ProfileCount As Integer
    Public ItemCount As Integer
    Private MonthlyCount As Integer
    Private Curves() As CurveRecord
    Private CurveCount As Integer
    ''' <summary>
    ''' Min, max and mean of the per-record monthly averages, recomputed on each LoadSelectedData.
    ''' </summary>
    Public MinMonthlyValue As Double
    Public MaxMonthlyValue As Double
    Public AverageMonthly As Double
    ''' <summary>
    ''' Holds 8761 values, indices 0 through 8760, read by InterpolateHourly.
    ''' </summary>
    Private HourlyValues(8760) As Double

    Public Sub LoadAllData()
        Dim Index As Integer
        Dim Cmd As SQLiteCommand
        Dim ProfileConn As New SQLiteConnection
        Dim MainConn As New SQLiteConnection
        Cmd = New SQLiteCommand
        ' Profile values come from the connection string in Utilities2.LabelText, while the count
        ' and labels come from Utilities2.ServerAddress.
        ProfileConn.ConnectionString = Utilities2.LabelText
        MainConn.ConnectionString = Utilities2.ServerAddress
        Dim Reader As SQLiteDataReader
        Try
            MainConn.Open()
            Cmd.Connection = MainConn
            Cmd.CommandText = ""
            Reader = Cmd.ExecuteReader()
            ' If the count query returns several rows, the last one wins; only its first column is
            ' read.
            While Reader.Read()
                ProfileCount = Reader.GetInt32(0)
            End While
            Reader.Close()
            ' A zero count shows a message and leaves before the second connection is used, so the
            ' follow-up calls at the end also do not run.
            If ProfileCount > 0 Then
                ReDim Profiles(ProfileCount)
            Else
                MsgBox("", MsgBoxStyle.Exclamation, My.Forms.Hauptform.Text)
                MainConn.Close()
                Exit Sub
            End If
            Cmd.Connection = MainConn
            Cmd.CommandText = ""
            Reader.Close()
            Reader = Cmd.ExecuteReader()
            While Reader.Read()
                ' Index starts at 0 and is raised before use, so the first row lands in slot 1.
                Index += 1
                Profiles(Index).Id = Reader.GetInt32(0)
                ' Six slots so that columns 1 to 5 map to slots 1 to 5 with the same number.
                Profiles(Index)._labels = New String(5) {}
                For Column As Integer = 1 To 5
                    Profiles(Index)._labels(Column) = Reader.GetString(Column)
                Next
            End While
            Reader.Close()
        Catch ex As Exception
            MsgBox("", MsgBoxStyle.Exclamation, My.Forms.Hauptform.Text)
            MainConn.Close()
        End Try
        MainConn.Close()
        Try
            ProfileConn.Open()
            Cmd.Connection = ProfileConn
            Cmd.CommandText = ""
            Reader = Cmd.ExecuteReader()
            ' Rows are matched to profiles only by position, so this query must return rows in the
            ' same order as the label query and no more rows than ProfileCount.
            Index = 0
            While Reader.Read()
                Index += 1
                Profiles(Index)._points = New PeriodValues(5) {}
                Profiles(Index)._values = New Double(7) {}
                For Period As Integer = 1 To 5
                    ' Each period takes four consecutive columns: period 1 reads columns 1 to 4,
                    ' period 5 reads 17 to 20.
                    Profiles(Index)._points(Period).FirstValue = CDbl(Reader.GetDecimal((Period - 1) * 4 + 1))
                    Profiles(Index)._points(Period).SecondValue = CDbl(Reader.GetDecimal((Period - 1) * 4 + 2))
                    Profiles(Index)._points(Period).ThirdValue = CDbl(Reader.GetDecimal((Period - 1) * 4 + 3))
                    Profiles(Index)._points(Period).FourthValue = CDbl(Reader.GetDecimal((Period - 1) * 4 + 4))
                Next
                ' The seven values follow in columns 21 to 27, and column 28 holds the enabled
                ' flag.
                For Period As Integer = 1 To 7
                    Profiles(Index)._values(Period) = CDbl(Reader.GetDecimal(20 + Period))
                Next
                Profiles(Index)._isEnabled = Reader.GetBoolean(28)
            End While
            Reader.Close()
        Catch ex As Exception
            MsgBox("", MsgBoxStyle.Exclamation, My.Forms.Hauptform.Text)
            ProfileConn.Close()
        End Try
        MainConn.Close()
        ProfileConn.Close()
        ' These run after both reads even if one raised an error, but not after the early exit on
        ' a zero count.
        ItemFilter.CollectItemLabels()
        DemandCalculator.LoadBuildingTypes()
    End Sub

    Public Sub LoadSelectedData()
        Dim Index As Integer
        Dim Cmd As SQLiteCommand
        Dim Conn As New SQLiteConnection
        Cmd = New SQLiteCommand
        Conn.ConnectionString = Utilities2.ServerAddress
        Dim Reader As SQLiteDataReader
        Try
            Conn.Open()
            Cmd.Connection = Conn
            ' The query text depends on the current stage's entry in DatabaseHelper.ModeTitles, so
            ' the items loaded differ per stage.
            Cmd.CommandText = "" & DatabaseHelper.ModeTitles(DatabaseHelper.StageIndex)
            Reader = Cmd.ExecuteReader()
            While Reader.Read()
                ItemCount = Reader.GetInt32(0)
            End While
            Reader.Close()
            If ItemCount > 0 Then
                ReDim Items(ItemCount)
            Else
                MsgBox("", MsgBoxStyle.Exclamation, My.Forms.Hauptform.Text)
                Conn.Close()
                Exit Sub
            End If
            Cmd.Connection = Conn
            Cmd.CommandText = "" & DatabaseHelper.ModeTitles(DatabaseHelper.StageIndex) & ""
            Reader = Cmd.ExecuteReader()
            While Reader.Read()
                Index += 1
                Items(Index).Id = Reader.GetInt32(0)
                Items(Index)._labels = New String(5) {}
                For Column As Integer = 1 To 5
                    Items(Index)._labels(Column) = Reader.GetString(Column)
                Next
            End While
            Reader.Close()
            Cmd.Connection = Conn
            Cmd.CommandText = "" & DatabaseHelper.ModeDescriptions(DatabaseHelper.StageIndex)
            Reader = Cmd.ExecuteReader()
            While Reader.Read()
                MonthlyCount = Reader.GetInt32(0)
            End While
            Reader.Close()
            ' If the item count was zero the method has already left, so MonthlyRecords keeps
            ' whatever an earlier call loaded.
            If MonthlyCount > 0 Then
                ReDim MonthlyRecords(MonthlyCount)
            Else
                MsgBox("", MsgBoxStyle.Exclamation, My.Forms.Hauptform.Text)
                Conn.Close()
                Exit Sub
            End If
            AverageMonthly = 0
            Cmd.Connection = Conn
            Cmd.CommandText = "" & DatabaseHelper.ModeDescriptions(DatabaseHelper.StageIndex) & ""
            Reader = Cmd.ExecuteReader()
            Index = 0
            While Reader.Read()
                Index += 1
                MonthlyRecords(Index).Id = Reader.GetInt32(0)
                MonthlyRecords(Index).Name = Reader.GetString(1)
                ' Columns: 0 Id, 1 Name, 2 Factor, 3 Category, then months 1 to 12 in columns 4 to
                ' 15.
                MonthlyRecords(Index).Factor = CSng(Reader.GetDecimal(2))
                MonthlyRecords(Index).Category = Reader.GetInt32(3)
                MonthlyRecords(Index)._monthly = New Single(12) {}
                For Month As Integer = 1 To 12
                    MonthlyRecords(Index)._monthly(Month) = CSng(Reader.GetDecimal(Month + 3))
                    ' Average starts at 0 because ReDim created fresh records; it sums the twelve
                    ' months and is divided by 12 below.
                    MonthlyRecords(Index).Average += MonthlyRecords(Index)._monthly(Month)
                Next
                MonthlyRecords(Index).Average /= 12
                AverageMonthly += MonthlyRecords(Index).Average
                ' The first record seeds min and max; e.g. averages 10 then 20 give min 10, max 20
                ' and AverageMonthly 15.
                If Index = 1 Then
                    MinMonthlyValue = MonthlyRecords(Index).Average
                    MaxMonthlyValue = MonthlyRecords(Index).Average
                Else
                    If MonthlyRecords(Index).Average < MinMonthlyValue Then
                        MinMonthlyValue = MonthlyRecords(Index).Average
                    End If
                    If MonthlyRecords(Index).Average > MaxMonthlyValue Then
                        MaxMonthlyValue = MonthlyRecords(Index).Average
                    End If
                End If
            End While
            ' Divides by the count query's result, not by the number of rows actually read.
            AverageMonthly /= MonthlyCount
            Reader.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
        End Try
        Conn.Close()
    End Sub

    ''' <summary>
    ''' Lists the names of monthly records in the given category into ProfileCombo, starting at slot
    ''' 1, and selects the first; MonthlyRecords must already be loaded.
    ''' </summary>
    Public Sub FillItemList(ByVal Category As Integer)
        With My.Forms.FWaermeSynth
            .ProfileCombo.Items.Clear()
            For Index As Integer = 1 To UBound(MonthlyRecords, 1)
                If MonthlyRecords(Index).Category = Category Then
                    .ProfileCombo.Items.Add(MonthlyRecords(Index).Name)
                End If
            Next
            If .ProfileCombo.Items.Count > 0 Then
                .ProfileCombo.SelectedIndex = 0
            End If
        End With
    End Sub

    ''' <summary>
    ''' Computes Amplitude / (1 + (Midpoint / (Temperature - 40)) ^ Slope) + Offset, boxed as a
    ''' Double. E.g. Amplitude 100, Midpoint -40, Slope 2, Offset 5, Temperature 0 give ratio 1,
    ''' 100/2 = 50, result 55. At Temperature 40 with positive Midpoint and Slope the ratio becomes
    ''' infinite and the result equals Offset.
    ''' </summary>
    Public Function CalculateLogisticValue(ByVal Amplitude As Double, ByVal Midpoint As Double, ByVal Slope As Double, ByVal Offset As Double, ByVal Temperature As Double) As Object
        Dim Result As Object = Amplitude / (1 + (Midpoint / (Temperature - 40)) ^ Slope) + Offset
        Return Result
    End Function

    ''' <summary>
    ''' Straight-line interpolation between HourlyValues at StartHour and EndHour; e.g. 10 at hour 0
    ''' and 20 at hour 10 give 15 at hour 5. Equal StartHour and EndHour give 0/0, so the result is
    ''' NaN.
    ''' </summary>
    Public Function InterpolateHourly(ByVal Hour As Integer, ByVal StartHour As Integer, ByVal EndHour As Integer) As Double
        Dim Result As Double = (HourlyValues(EndHour) - HourlyValues(StartHour)) / (EndHour - StartHour) * (Hour - StartHour) + HourlyValues(StartHour)
        Return Result
    End Function

    ''' <summary>
    ''' Loads the hourly curves for one TypeId from the Utilities2.LabelText connection into Curves,
    ''' slots 1 to CurveCount.
    ''' </summary>
    Public Sub LoadCurves(ByVal TypeId As Integer)
        Dim Index As Integer
        Dim Cmd As SQLiteCommand
        Dim Conn As New SQLiteConnection
        Cmd = New SQLiteCommand
        Conn.ConnectionString = Utilities2.LabelText
        Dim Reader As SQLiteDataReader
        Try
            Conn.Open()
            Cmd.Connection = Conn
            Cmd.CommandText = "" & TypeId
            Reader = Cmd.ExecuteReader()
            While Reader.Read()
                CurveCount = Reader.GetInt32(0)
            End While
            Reader.Close()
            If CurveCount > 0 Then
                ReDim Curves(CurveCount)
            Else
                MsgBox("", MsgBoxStyle.Exclamation, My.Forms.Hauptform.Text)
                Conn.Close()
                Exit Sub
            End If
            Cmd.Connection = Conn
            Cmd.CommandText = "" & TypeId
            Reader = Cmd.ExecuteReader()
            While Reader.Read()
                Index += 1
                ' Column 0 is not read; Id comes from column 1, the Low and High bounds from
                ' columns 2 and 3.
                Curves(Index).Id = Reader.GetInt32(1)
                Curves(Index).Low = CSng(Reader.GetDecimal(2))
                Curves(Index).High = CSng(Reader.GetDecimal(3))
                Curves(Index)._percentages = New Single(23) {}
                ' Unlike the other arrays this one is 0-based: hours 0 to 23 come from columns 4
                ' to 27 and are stored as fractions, e.g. 4.5 becomes 0.045.
                For Hour As Integer = 0 To 23
                    Curves(Index)._percentages(Hour) = CSng(Reader.GetDecimal(Hour + 4) / 100)
                Next
            End While
            Reader.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
        End Try
        Conn.Close()
    End Sub

    Public Sub ReleaseSynthForm()
        With My.Forms.FWaermeSynth
        End With
    End Sub

    ''' <summary>
    ''' Selects the UnitCombo entry for the saved year, assuming the entries list years from 2009
    ''' upward, so 2012 maps to index 3; an empty combo is left alone.
    ''' </summary>
    Public Sub SelectCurrentYear()
        Dim YearIndex As Integer
        With My.Forms.FWaermeSynth
            If .UnitCombo.Items.Count = 0 Then
            Else
                For YearIndex = 2009 To Year(Now)
                    If YearIndex = FormDataStore.Parameters(0).YearSelection Then
                        .UnitCombo.SelectedIndex = YearIndex - 2009
                        Exit Sub
                    End If
                Next
                ' Falls back to the last entry when the saved year is outside 2009 through the
                ' current year.
                .UnitCombo.SelectedIndex = .UnitCombo.Items.Count - 1
            End If
        End With
    End Sub

    ''' <summary>
    ''' Filled by LoadAllData: labels, points and values use slots 1 to 5, 1 to 5 and 1 to 7.
    ''' </summary>
    Public Structure ProfileRecord
        Public Id As Integer
        Public _labels() As String
        Public _points() As PeriodValues
        Public _values() As Double
        Public _isEnabled As Boolean
    End Structure

    Public Structure ItemRecord
        Public Id As Integer
        Public _labels() As String
    End Structure

    Public Structure PeriodValues
        Public FirstValue As Double
        Public SecondValue As Double
        Public ThirdValue As Double
        Public FourthValue As Double
    End Structure

    Public Structure MonthlyRecord
        Public Id As Integer
        Public Name As String
        Public Factor As Single
        Public Category As Integer
        Public _monthly() As Single
        Public Average As Double
    End Structure

    Private Structure CurveRecord
        Public Id As Integer
        Public Low As Single
        Public High As Single
        Public _percentages() As Single
    End Structure

End Module
