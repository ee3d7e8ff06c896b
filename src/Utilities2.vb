' Module-wide state that other code reads and writes, plus lookup arrays that give every hour (or
' quarter hour) of a 365- or 366-day year, numbered from 1, a day-and-month key and an hour of
' day. The conversion functions turn those 1-based hour numbers into month, day and hour of day on
' a fixed 365-day calendar. Six quicksort routines reorder a caller's key array in descending
' order and swap one MWaerme entry array at the same indices, so both stay aligned. Other helpers
' switch the main form between busy and ready states, fill ConnectionStrings, find a file's
' associated program, probe file locks and handle small string tasks. The key arrays stay empty
' until their Fill routine has run.
Imports System.IO
Imports Devart.Data.MySql

Friend Module Utilities2

#Region "Declarations"

    ''' <summary>
    ''' Declared with upper bound 5, so Headers and Footers each have six slots, indices 0 to 5.
    ''' </summary>
    Public Headers(5) As String
    Public Footers(5) As String
    Public CurrentStep As Byte
    Public StatusCode As Byte
    Public MonthLengths() As Integer
    ''' <summary>
    ''' Upper bound 8760 gives 8761 slots; FillYearKeys writes indices 1 to 8760, one per hour of a
    ''' 365-day year, and leaves index 0 empty.
    ''' </summary>
    Public HourlyKeys(8760) As String
    ''' <summary>
    ''' Filled by FillQuarterKeys at indices 1 to 35040, which is 365 days times 96 quarter hours;
    ''' index 0 stays empty.
    ''' </summary>
    Public QuarterHourKeys(35040) As String
    ''' <summary>
    ''' Holds hours of day 0 to 23 stored as text at indices 1 to 8760; the leap arrays below use
    ''' the same layout with 8784 entries.
    ''' </summary>
    Public HourOfDay(8760) As String
    Public LeapHourlyKeys(8784) As String
    Public LeapHourOfDay(8784) As String
    Public ProfileName As String
    Public AutoRefresh As Boolean = True
    Public IsLoaded As Boolean
    Public ServerAddress As String
    Public LabelText As String
    Public TimeText As String
    Public DateText As String
    ''' <summary>
    ''' ReDimmed to upper bound 3 by BuildConnectionStrings, which fills indices 1 to 3 and leaves
    ''' index 0 as Nothing.
    ''' </summary>
    Public ConnectionStrings() As String
    Public IsBusy As Boolean
    Public ShowWarnings As Boolean
    Public TotalAmount As Decimal
    Public DiscountAmount As Decimal
    Public SelectedName As String
    Public SelectedCode As String
    Public Balance As Decimal
    Public IsSaved As Boolean

    Public IsInitialized As Boolean = False
    Public ExportPath As String
    Public ImportPath As String
    Public IsLocked As Boolean

#Region "Api-Work"
    Public OpenTabs As New List(Of TabPage)
    ''' <summary>
    ''' Win32 call that returns a value above 32 on success and writes the associated program's path
    ''' into the lpResult buffer.
    ''' </summary>
    Private Declare Ansi Function FindExecutableA Lib "shell32.dll" (ByVal lpFile As String, ByVal lpDirectory As String, ByVal lpResult As String) As Integer
#End Region

#End Region

    ''' <summary>
    ''' Rebuilds ConnectionStrings on each call; the ReDim drops any earlier contents. Entry 3 is
    ''' assembled field by field, entries 1 and 2 are taken whole from the string table.
    ''' </summary>
    Public Sub BuildConnectionStrings()
        ReDim ConnectionStrings(3)
        Dim SB As New MySqlConnectionStringBuilder
        SB.Port = StringTable2.chy(643501289)   'our default port 
        SB.Host = StringTable2.chy(643501282)   'our default host 
        SB.UserId = StringTable2.chy(643501263)
        SB.Password = StringTable2.chy(643501236)
        SB.Database = StringTable2.chy(643501213)
        SB.Protocol = 7             'our default protocol 
        SB.HttpUrl = StringTable2.chy(643501199)
        SB.HttpUser = StringTable2.chy(643501904)
        SB.HttpPassword = StringTable2.chy(643501890)
        SB.HttpPort = 443           'our default HTTP port 
        ' The builder's ToString serializes every property set above, including the HTTP settings,
        ' into one connection string.
        ConnectionStrings(3) = SB.ToString
        ConnectionStrings(2) = StringTable2.chy(643502072)
        ConnectionStrings(1) = StringTable2.chy(643501690)
    End Sub

    ''' <summary>
    ''' Writes one key per hour of a non-leap year into HourlyKeys. The counter is incremented
    ''' before use, so the first hour lands at index 1 and the last at 8760 (365 × 24).
    ''' </summary>
    Public Sub FillYearKeys()
        Dim i As Byte
        Dim zaehler As Integer
        For j As Byte = 1 To 12
            Select Case j 'Setzt Tage je nach Monat
            Case 1, 3, 5, 7, 8, 10, 12
                i = 31
            Case 4, 6, 9, 11
                i = 30
            Case 2
                i = 28
            End Select
            ' All 24 hours of a day get the same key, because only day k and month j go into it;
            ' hour l only advances the counter.
            For k As Byte = 1 To i
                For l As Byte = 0 To 23
                    zaehler += 1
                    HourlyKeys(zaehler) = Format(k, StringTable2.chy(643501568)) & StringTable2.chy(643532695) & Format(j, StringTable2.chy(643501568)) & StringTable2.chy(643532695)
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Same as FillYearKeys but with 29 days in February, so the counter ends at 8784 (366 × 24)
    ''' and fills LeapHourlyKeys.
    ''' </summary>
    Public Sub FillLeapYearKeys()
        Dim i As Byte
        Dim zaehler As Integer
        For j As Byte = 1 To 12
            Select Case j 'Setzt Tage je nach Monat
            Case 1, 3, 5, 7, 8, 10, 12
                i = 31
            Case 4, 6, 9, 11
                i = 30
            Case 2
                i = 29
            End Select
            For k As Byte = 1 To i
                For l As Byte = 0 To 23
                    zaehler += 1
                    LeapHourlyKeys(zaehler) = Format(k, StringTable2.chy(643501568)) & StringTable2.chy(643532695) & Format(j, StringTable2.chy(643501568)) & StringTable2.chy(643532695)
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Hour numbers start at 1, so the array index minus one, modulo 24, gives the hour of day:
    ''' index 1 gives 0, index 24 gives 23, index 25 gives 0 again. The Integer result is stored as
    ''' text because the array is String.
    ''' </summary>
    Public Sub FillHourOfDay()

        For i = 1 To 8760 ' 365 * 24
            HourOfDay(i) = (i - 1) Mod 24 ' Aufzählung von 0-23
        Next

    End Sub
    ''' <summary>
    ''' Leap-year version of FillHourOfDay, running over 8784 hours.
    ''' </summary>
    Public Sub FillLeapHourOfDay()

        For i = 1 To 8784 ' 366 * 24
            LeapHourOfDay(i) = (i - 1) Mod 24 ' Aufzählung von 0-23
        Next

    End Sub
    ''' <summary>
    ''' Like FillYearKeys but with an extra loop over four quarters of each hour, so every day takes
    ''' 96 consecutive slots and the counter ends at 35040.
    ''' </summary>
    Public Sub FillQuarterKeys() 'Monatsangabe
        Dim i As Byte
        Dim zaehler As Integer
        For j As Byte = 1 To 12
            Select Case j 'Setzt Tage je nach Monat
            Case 1, 3, 5, 7, 8, 10, 12
                i = 31
            Case 4, 6, 9, 11
                i = 30
            Case 2
                i = 28
            End Select
            For k As Byte = 1 To i
                For l As Byte = 0 To 23
                    For m As Byte = 0 To 3
                        zaehler += 1
                        QuarterHourKeys(zaehler) = Format(k, StringTable2.chy(643501568)) & StringTable2.chy(643532695) & Format(j, StringTable2.chy(643501568)) & StringTable2.chy(643532695)
                    Next
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Puts the main form back into its idle state: re-enables the four buttons, the control box
    ''' and the menu, and shows a status text looked up by FormTextLoader.StepCounter.
    ''' </summary>
    Public Sub ResetMainForm()
        With ApplicationHost.GetForms.Hauptform
            .ToolStripStatusLabel1.Text = StringResources.dgh(FormTextLoader.StepCounter)
            .ToolStripStatusLabel1.Image = AppResources.GetBitmap18
            .Button4.Enabled = True
            .Button5.Enabled = True
            .Button3.Enabled = True
            .Button6.Enabled = True
            .ControlBox = True
            .MenuStrip1.Enabled = True
        End With
    End Sub

    ''' <summary>
    ''' Puts the main form into a busy state. The menu and buttons 3 to 6 are disabled in both
    ''' branches. yes only picks the status text and whether the control box shows; myes hides the
    ''' control box even when yes is True.
    ''' </summary>
    Public Sub SetFormStatus(ByVal yes As Boolean, ByVal myes As Boolean, ByVal tstrx As String)
        With ApplicationHost.GetForms.Hauptform
            If yes = False Then
                .ToolStripStatusLabel1.Text = StringResources.dgi(FormTextLoader.StepCounter)
                .ControlBox = False
                .MenuStrip1.Enabled = False
            Else
                .ToolStripStatusLabel1.Text = StringResources.dgj(FormTextLoader.StepCounter)
                .ControlBox = True
                .MenuStrip1.Enabled = False
                ' Applied after the line above, so with yes True and myes True the control box
                ' ends up hidden.
                If myes = True Then .ControlBox = False
            End If
            ' A non-empty tstrx replaces whichever status text the branch above set.
            If tstrx <> String.Empty Then
                .ToolStripStatusLabel1.Text = tstrx
            End If
            .ToolStripStatusLabel1.Image = AppResources.GetBitmap20
            .Button4.Enabled = False
            .Button5.Enabled = False
            .Button3.Enabled = False
            .Button6.Enabled = False
        End With
    End Sub

    ''' <summary>
    ''' Same enabling as ResetMainForm, but with a different status text source and image.
    ''' </summary>
    Public Sub ShowReadyState()
        With ApplicationHost.GetForms.Hauptform
            .ToolStripStatusLabel1.Text = StringResources.dgj(FormTextLoader.StepCounter)
            .ToolStripStatusLabel1.Image = AppResources.GetBitmap19
            .Button4.Enabled = True
            .Button5.Enabled = True
            .Button3.Enabled = True
            .Button6.Enabled = True
            .ControlBox = True
            .MenuStrip1.Enabled = True
        End With
    End Sub

    ''' <summary>
    ''' Recursive quicksort that puts r between indices le and ri into descending order, because i
    ''' moves right past values greater than the pivot and j moves left past values smaller than it.
    ''' Each swap in r is copied onto MWaerme.HeatingSumEntries at the same two indices, so that
    ''' array must cover the same index range as r. Example with r = {3, 1, 2}, le = 0, ri = 2: the
    ''' pivot is r(1) = 1, i stops at 1, j stops at 2, they swap to {3, 2, 1}, then the ranges 0–1
    ''' and 2–2 are sorted on their own.
    ''' </summary>
    Public Sub SortPriceList(ByRef r As Object, ByVal le As Long, ByVal ri As Long)  '*********************'Bezüglich Waermeverteilung'******************************************
        Dim i As Long
        Dim j As Long
        Dim pivot As Object
        Dim tausch As Object
        Dim hilfe As MWaerme.waermesortierttyp
        If le <= ri Then
            ' The pivot is the middle element of the range; integer division keeps the index
            ' whole, so (0 + 3) \ 2 gives 1.
            i = (le + ri) \ 2
            pivot = r(i)
            i = le
            j = ri
            While i <= j
                While r(i) > pivot
                    i = i + 1
                End While
                While r(j) < pivot
                    j = j - 1
                End While
                ' The swap moves a value that is not greater than the pivot to the right and one
                ' that is not smaller to the left; stepping i and j after it keeps the outer loop
                ' from stopping on equal values.
                If i <= j Then
                    tausch = r(j)
                    r(j) = r(i)
                    r(i) = tausch
                    ' Reordering the companion array with the same swap keeps its entry at each
                    ' index matched to the key at that index.
                    hilfe = MWaerme.HeatingSumEntries(j)
                    MWaerme.HeatingSumEntries(j) = MWaerme.HeatingSumEntries(i)
                    MWaerme.HeatingSumEntries(i) = hilfe
                    i = i + 1
                    j = j - 1
                End If
            End While
            ' After partitioning j < i; le..j holds values no smaller than the pivot and i..ri
            ' values no greater, so each side is sorted on its own. A range with le > ri ends the
            ' recursion.
            SortPriceList(r, le, j)
            SortPriceList(r, i, ri)
        End If
    End Sub

    ''' <summary>
    ''' Same descending quicksort as SortPriceList, but the companion array swapped alongside r is
    ''' MWaerme.HighTariffEntries.
    ''' </summary>
    Public Sub SortDateList(ByRef r As Object, ByVal le As Long, ByVal ri As Long)  '*********************'Bezüglich Waermeverteilung'******************************************
        Dim i As Long
        Dim j As Long
        Dim pivot As Object
        Dim tausch As Object
        Dim hilfe As MWaerme.waermesortierttyp
        If le <= ri Then
            i = (le + ri) \ 2
            pivot = r(i)
            i = le
            j = ri
            While i <= j
                While r(i) > pivot
                    i = i + 1
                End While
                While r(j) < pivot
                    j = j - 1
                End While
                If i <= j Then
                    tausch = r(j)
                    r(j) = r(i)
                    r(i) = tausch
                    hilfe = MWaerme.HighTariffEntries(j)
                    MWaerme.HighTariffEntries(j) = MWaerme.HighTariffEntries(i)
                    MWaerme.HighTariffEntries(i) = hilfe
                    i = i + 1
                    j = j - 1
                End If
            End While
            SortDateList(r, le, j)
            SortDateList(r, i, ri)
        End If
    End Sub

    ''' <summary>
    ''' Same descending quicksort, keeping MWaerme.MidTariffEntries aligned with r.
    ''' </summary>
    Public Sub SortNameList(ByRef r As Object, ByVal le As Long, ByVal ri As Long)  '*********************'Bezüglich Waermeverteilung'******************************************
        Dim i As Long
        Dim j As Long
        Dim pivot As Object
        Dim tausch As Object
        Dim hilfe As MWaerme.waermesortierttyp
        If le <= ri Then
            i = (le + ri) \ 2
            pivot = r(i)
            i = le
            j = ri
            While i <= j
                While r(i) > pivot
                    i = i + 1
                End While
                While r(j) < pivot
                    j = j - 1
                End While
                If i <= j Then
                    tausch = r(j)
                    r(j) = r(i)
                    r(i) = tausch
                    hilfe = MWaerme.MidTariffEntries(j)
                    MWaerme.MidTariffEntries(j) = MWaerme.MidTariffEntries(i)
                    MWaerme.MidTariffEntries(i) = hilfe
                    i = i + 1
                    j = j - 1
                End If
            End While
            SortNameList(r, le, j)
            SortNameList(r, i, ri)
        End If
    End Sub

    ''' <summary>
    ''' Same descending quicksort, keeping MWaerme.LowTariffEntries aligned with r.
    ''' </summary>
    Public Sub SortCodeList(ByRef r As Object, ByVal le As Long, ByVal ri As Long)  '*********************'Bezüglich Waermeverteilung'******************************************
        Dim i As Long
        Dim j As Long
        Dim pivot As Object
        Dim tausch As Object
        Dim hilfe As MWaerme.waermesortierttyp
        If le <= ri Then
            i = (le + ri) \ 2
            pivot = r(i)
            i = le
            j = ri
            While i <= j
                While r(i) > pivot
                    i = i + 1
                End While
                While r(j) < pivot
                    j = j - 1
                End While
                If i <= j Then
                    tausch = r(j)
                    r(j) = r(i)
                    r(i) = tausch
                    hilfe = MWaerme.LowTariffEntries(j)
                    MWaerme.LowTariffEntries(j) = MWaerme.LowTariffEntries(i)
                    MWaerme.LowTariffEntries(i) = hilfe
                    i = i + 1
                    j = j - 1
                End If
            End While
            SortCodeList(r, le, j)
            SortCodeList(r, i, ri)
        End If
    End Sub

    ''' <summary>
    ''' Same descending quicksort, keeping MWaerme.HotWaterEntries aligned with r.
    ''' </summary>
    Public Sub SortTypeList(ByRef r As Object, ByVal le As Long, ByVal ri As Long)  '*********************'Bezüglich Waermeverteilung'******************************************
        Dim i As Long
        Dim j As Long
        Dim pivot As Object
        Dim tausch As Object
        Dim hilfe As MWaerme.waermesortierttyp
        If le <= ri Then
            i = (le + ri) \ 2
            pivot = r(i)
            i = le
            j = ri
            While i <= j
                While r(i) > pivot
                    i = i + 1
                End While
                While r(j) < pivot
                    j = j - 1
                End While
                If i <= j Then
                    tausch = r(j)
                    r(j) = r(i)
                    r(i) = tausch
                    hilfe = MWaerme.HotWaterEntries(j)
                    MWaerme.HotWaterEntries(j) = MWaerme.HotWaterEntries(i)
                    MWaerme.HotWaterEntries(i) = hilfe
                    i = i + 1
                    j = j - 1
                End If
            End While
            SortTypeList(r, le, j)
            SortTypeList(r, i, ri)
        End If
    End Sub

    ''' <summary>
    ''' Same descending quicksort, keeping MWaerme.CoolingEntries aligned with r.
    ''' </summary>
    Public Sub SortIndexList(ByRef r As Object, ByVal le As Long, ByVal ri As Long)  '*********************'Bezüglich Waermeverteilung'******************************************
        Dim i As Long
        Dim j As Long
        Dim pivot As Object
        Dim tausch As Object
        Dim hilfe As MWaerme.waermesortierttyp
        If le <= ri Then
            i = (le + ri) \ 2
            pivot = r(i)
            i = le
            j = ri
            While i <= j
                While r(i) > pivot
                    i = i + 1
                End While
                While r(j) < pivot
                    j = j - 1
                End While
                If i <= j Then
                    tausch = r(j)
                    r(j) = r(i)
                    r(i) = tausch
                    hilfe = MWaerme.CoolingEntries(j)
                    MWaerme.CoolingEntries(j) = MWaerme.CoolingEntries(i)
                    MWaerme.CoolingEntries(i) = hilfe
                    i = i + 1
                    j = j - 1
                End If
            End While
            SortIndexList(r, le, j)
            SortIndexList(r, i, ri)
        End If
    End Sub

    ''' <summary>
    ''' Returns the full path of the program the shell associates with the given file, or an empty
    ''' string when the call reports failure.
    ''' </summary>
    Public Function GetAssociatedExecutable(ByVal file As String) As String
        ' A 260-character buffer is passed for the API to write the path into.
        Dim ff As String = Space(260)
        Dim slh = 32
        Dim d As String = Nothing
        ' Results of 32 or less mean failure, so only larger values count as success.
        If slh < FindExecutableA(file, d, ff) Then
            ' The API ends the path with a null character; the text before the first one is the
            ' path.
            GetAssociatedExecutable = ff.Substring(0, ff.IndexOf(ChrW(0)))
        Else
            GetAssociatedExecutable = String.Empty
        End If
    End Function

#Region "Weitere Handler"
    ''' <summary>
    ''' Reports True only when the file exists and cannot be opened for read/write with an exclusive
    ''' lock; a missing file reports False.
    ''' </summary>
    Public Function IsFileLocked(ByVal strFileName As String) As Boolean
        Dim fileNumber As Integer

        fileNumber = FreeFile()             ' Get unused file number.
        IsFileLocked = False                ' Assume success.
        ' Any exception from the open attempt is taken as the file being locked.
        If File.Exists(strFileName) Then
            Try
                FileOpen(fileNumber, strFileName, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)       ' Try to open file exclusively.
            Catch
                IsFileLocked = True         ' File open attempt failed; file must be locked.
            Finally
                FileClose(fileNumber)       ' Clean up.
            End Try
        End If
    End Function

    ''' <summary>
    ''' Counts matches of sSearch in r, ignoring case by invariant-culture rules.
    ''' </summary>
    Public Function CountOccurrences(ByVal r As String, ByVal sSearch As String) As Integer
        CountOccurrences = CountSubstring(r, sSearch, StringComparison.InvariantCultureIgnoreCase)
    End Function
    Public Function CountSubstring(ByVal r As String, ByVal sSearch As String, ByVal stringComaparisonType As StringComparison) As Integer
        ' A null or empty search string returns -1, so callers can tell it apart from zero
        ' matches.
        If (Not IsNothing(sSearch)) AndAlso sSearch.Length Then
        Else
            Return -1
        End If
        Dim CountTotal = 0, Pos = -1
        Do
            ' Each search starts one character past the last match, so overlapping matches count:
            ' "aa" in "aaa" is found at 0 and at 1, giving 2.
            Pos = r.IndexOf(sSearch, Pos + 1, stringComaparisonType)
            If Pos >= 0 Then
                CountTotal += 1
            End If
        Loop While Pos >= 0
        Return CountTotal
    End Function
    ''' <summary>
    ''' bigss False lowercases the first character, True uppercases it; the rest of the string is
    ''' kept as is. For example "abc" with True gives "Abc".
    ''' </summary>
    Public Function ChangeFirstLetterCase(ByVal r As String, ByVal bigss As Boolean) As String
        Dim Camel = True
        If bigss = False Then
            r = r.Substring(0, 1).ToLower & r.Substring(1, r.Length - 1)
        ElseIf bigss = Camel Then
            r = r.Substring(0, 1).ToUpper & r.Substring(1, r.Length - 1)
        End If

        ChangeFirstLetterCase = r
    End Function
    Public Function NormalizeText(ByVal sspsg As String) As String
        ' Replaces every occurrence of one string-table value with another across the whole input.
        NormalizeText = Replace(sspsg, StringTable2.chy(643501819), StringTable2.chy(643501811))
    End Function
#End Region

#Region "Time-Conversion"
    ''' <summary>
    ''' Returns the last hour number of month rm on a 365-day calendar with hours counted from 1:
    ''' January ends at 31 × 24 = 744, February adds 28 × 24 = 672 to reach 1416. Any value outside
    ''' 1 to 12 gives 0.
    ''' </summary>
    Public Function GetMonthEndHour(ByVal rm As Integer) As Integer
        Select Case rm
            Case 1
                GetMonthEndHour = 744
            Case 2
                GetMonthEndHour = 1416
            Case 3
                GetMonthEndHour = 2160
            Case 4
                GetMonthEndHour = 2880
            Case 5
                GetMonthEndHour = 3624
            Case 6
                GetMonthEndHour = 4344
            Case 7
                GetMonthEndHour = 5088
            Case 8
                GetMonthEndHour = 5832
            Case 9
                GetMonthEndHour = 6552
            Case 10
                GetMonthEndHour = 7296
            Case 11
                GetMonthEndHour = 8016
            Case 12
                GetMonthEndHour = 8760
            Case Else
                GetMonthEndHour = 0
        End Select
    End Function

    ''' <summary>
    ''' Inverse of GetMonthEndHour; only an exact month-end hour maps to a month, and every other
    ''' value gives 0.
    ''' </summary>
    Public Function GetMonthFromEndHour(ByVal rm As Integer) As Integer
        Select Case rm
            Case 744
                GetMonthFromEndHour = 1
            Case 1416
                GetMonthFromEndHour = 2
            Case 2160
                GetMonthFromEndHour = 3
            Case 2880
                GetMonthFromEndHour = 4
            Case 3624
                GetMonthFromEndHour = 5
            Case 4344
                GetMonthFromEndHour = 6
            Case 5088
                GetMonthFromEndHour = 7
            Case 5832
                GetMonthFromEndHour = 8
            Case 6552
                GetMonthFromEndHour = 9
            Case 7296
                GetMonthFromEndHour = 10
            Case 8016
                GetMonthFromEndHour = 11
            Case 8760
                GetMonthFromEndHour = 12
            Case Else
                GetMonthFromEndHour = 0
        End Select
    End Function  ' Returns the specificly generated 'month' from the 'hour' handed over

    ''' <summary>
    ''' Maps any hour from the start of the year to its month by comparing against the month ends
    ''' plus one: 744 is still January, 745 is February. Values above 8760 give 0, and so do no
    ''' other inputs, since zero and negative hours fall into the first case.
    ''' </summary>
    Public Function GetMonthFromHour(ByVal rm As Integer) As Integer
        Select Case rm
            Case Is < 745
                GetMonthFromHour = 1
            Case Is < 1417
                GetMonthFromHour = 2
            Case Is < 2161
                GetMonthFromHour = 3
            Case Is < 2881
                GetMonthFromHour = 4
            Case Is < 3625
                GetMonthFromHour = 5
            Case Is < 4345
                GetMonthFromHour = 6
            Case Is < 5089
                GetMonthFromHour = 7
            Case Is < 5833
                GetMonthFromHour = 8
            Case Is < 6553
                GetMonthFromHour = 9
            Case Is < 7297
                GetMonthFromHour = 10
            Case Is < 8017
                GetMonthFromHour = 11
            Case Is < 8761
                GetMonthFromHour = 12
            Case Else
                GetMonthFromHour = 0
        End Select
    End Function  'S.O. in reverse

    ''' <summary>
    ''' Finds the month with the same ranges as GetMonthFromHour, then subtracts that month's first
    ''' hour and divides by 24. For hour 800, February starts at 745, so (800 − 745) \ 24 + 1 = 3,
    ''' the third day.
    ''' </summary>
    Public Function GetDayFromHour(ByVal rm As Integer) As Integer
        Select Case rm

            Case Is < 745 ' Januar
                GetDayFromHour = ((rm - 1) \ 24) + 1
            Case Is < 1417 'Feber
                GetDayFromHour = ((rm - 745) \ 24) + 1
            Case Is < 2161 'März
                GetDayFromHour = ((rm - 1417) \ 24) + 1
            Case Is < 2881 'April
                GetDayFromHour = ((rm - 2161) \ 24) + 1
            Case Is < 3625 'Mai
                GetDayFromHour = ((rm - 2881) \ 24) + 1
            Case Is < 4345 'Juni
                GetDayFromHour = ((rm - 3625) \ 24) + 1
            Case Is < 5089 'Juli
                GetDayFromHour = ((rm - 4345) \ 24) + 1
            Case Is < 5833 'August
                GetDayFromHour = ((rm - 5089) \ 24) + 1
            Case Is < 6553 'September
                GetDayFromHour = ((rm - 5833) \ 24) + 1
            Case Is < 7297 'Okt
                GetDayFromHour = ((rm - 6553) \ 24) + 1
            Case Is < 8017 'Nov
                GetDayFromHour = ((rm - 7297) \ 24) + 1
            Case Is < 8761 'Dez
                GetDayFromHour = ((rm - 8017) \ 24) + 1
            Case Else
                GetDayFromHour = 0
        End Select
    End Function

    ''' <summary>
    ''' Hours are numbered from 1, so hour 1 gives 0 and hour 800 gives 799 Mod 24 = 7.
    ''' </summary>
    Public Function GetHourOfDay(ByVal rm As Integer) As Integer
        GetHourOfDay = (rm - 1) Mod 24
    End Function

    ''' <summary>
    ''' rm is the day, s11 the month. Only the upper limit is tested, with February always 28 days;
    ''' unknown months and days past the end return False by default.
    ''' </summary>
    Public Function IsDayWithinMonth(ByVal rm As Integer, ByVal s11 As Integer) As Boolean
        Select Case s11
            Case 1, 3, 5, 7, 8, 10, 12
                If rm < 32 Then IsDayWithinMonth = True
            Case 4, 6, 9, 11
                If rm < 31 Then IsDayWithinMonth = True
            Case 2
                If rm < 29 Then IsDayWithinMonth = True
            Case Else
                IsDayWithinMonth = False
        End Select
    End Function 'Filterung, rm ist Tag

#End Region


End Module
