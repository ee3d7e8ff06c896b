' Computes dates of German public and customary days for a given year, names them, and classifies
' them per federal state. GetHolidayDate returns fixed calendar dates directly. It derives movable
' feasts as day offsets from GetEasterSunday, and it finds Mother's Day, the Advent Sundays and
' Buß- und Bettag by weekday arithmetic. GetHolidayName and GetRegionName turn Feiertage and
' Region values into display text through arrays indexed by FormTextLoader.StepCounter.
' IsHolidayInRegion and IsHolidayExcludedInRegion give two independent flags per day and state,
' and both can be False for a pair.
Partial Module GermanHolidays
    ''' <summary>
    ''' The numbering matters. IsHolidayExcludedInRegion treats 17 through 32 as one range, so a
    ''' member inserted or renumbered into that span becomes excluded in every state.
    ''' </summary>
    Public Enum Feiertage
        NewYear = 1
        ftErscheinungsfest = 2
        ftKarfreitag = 3
        ftOstersonntag = 4
        ftOstermontag = 5
        ftMaifeiertag = 6
        ftChristiHimmelfahrt = 7
        ftPfingstmontag = 8
        ftFronleichnam = 9
        ftMariaeHimmelfahrt = 10
        ftTagDerEinheit = 11
        ftReformationstag = 12
        ftAllerheiligen = 13
        ftBussUndBettag = 14
        ftWeihnachtsfeiertag1 = 15
        ftWeihnachtsfeiertag2 = 16
        ftValentinstag = 17
        ftAltweiberfasching = 18
        ftRosenmontag = 19
        ftFastnacht = 20
        ftAschermittwoch = 21
        ftGruendonnerstag = 22
        ftKarsamstag = 23
        ftWalpurgisnacht = 24
        ftMuttertag = 25
        ftAdvent1 = 26
        ftNikolaus = 27
        ftAdvent2 = 28
        ftAdvent3 = 29
        ftAdvent4 = 30
        ftHeiligabend = 31
        ftSylvester = 32
        ftAugsburgerFriedensfest = 33
        ftPfingstSonntag = 34
        ftPfingstSamstag = 35
    End Enum

    ''' <summary>
    ''' Each value doubles as the row index into DatabaseLoader.Items used by GetRegionName, so 1 to
    ''' 16 must stay aligned with the stored label rows.
    ''' </summary>
    Public Enum Region
        BadenWuerttemberg = 1
        Bayern = 2
        Berlin = 3
        Brandenburg = 4
        Bremen = 5
        Hamburg = 6
        Hessen = 7
        MecklenburgVorpommern = 8
        Niedersachsen = 9
        NordrheinWestfalen = 10
        RheinlandPfalz = 11
        Saarland = 12
        Sachsen = 13
        SachsenAnhalt = 14
        SchleswigHolstein = 15
        Thueringen = 16
    End Enum

    ''' <summary>
    ''' Returns Gregorian Easter Sunday as March 22 plus m plus n, where m locates the paschal full
    ''' moon and n adds the days to the following Sunday. Example for 2024: a = 10, b = 20, c = 4
    ''' and d = 13. That gives m = 4 and n = 5, so the day is 31 and the result is March 31.
    ''' </summary>
    Public Function GetEasterSunday(ByVal Jahr As Long) As Date
        Dim a, b, c, d, m, n As Long
        Dim day As Date

        ' a is the year's position in the 19-year cycle; it is also the test for the m = 28
        ' correction below.
        a = Jahr Mod 19

        b = Jahr \ 100

        ' c and d are century corrections derived from b; for years 1900 to 2099 the century b is
        ' 19 or 20.
        c = (8 * b + 13) \ 25 - 2

        d = b - Jahr \ 400 - 2

        ' Mod binds tighter than +, so this is (19*a + ((15 - c + d) Mod 30)) Mod 30, which keeps
        ' m between 0 and 29.
        m = (19 * (Jahr Mod 19) + (15 - c + d) Mod 30) Mod 30

        ' m = 29 always becomes 28, and m = 28 becomes 27 only when a > 10. Without this, m + n +
        ' 22 could reach 57, which is April 26.
        If m = 28 Then
            If a > 10 Then m = 27
        ElseIf m = 29 Then
            m = 28
        End If

        ' n is 0 to 6 and shifts the full-moon date forward to a Sunday. For 2024: (13 + 24 + 0 +
        ' 4 + 6) Mod 7 = 47 Mod 7 = 5.
        n = (d + 6 * m + 2 * (Jahr Mod 4) + 4 * (Jahr Mod 7) + 6) Mod 7

        ' A day beyond 31 rolls into April through DateSerial; for example, 40 gives April 9. The
        ' smallest possible value, 22, gives March 22.
        day = DateSerial(Jahr, 3, m + n + 22)

        GetEasterSunday = day

    End Function

    ''' <summary>
    ''' A Which that matches no case returns the preset DateSerial(200, 1, 1). Easter-linked days
    ''' call GetEasterSunday again on every call. The loop counters OK, c, BW, MTT and A2 start at 0
    ''' each time, and each counter belongs to one case only.
    ''' </summary>
    Public Function GetHolidayDate(ByVal Which As Feiertage, ByVal Jahr As Long) As Date
        Dim dMuttertag, dAdvent1, dAdvent2, dAdvent3, dAdvent4 As Date
        Dim c, OK, BW, MTT, A2 As Integer
        '
        GetHolidayDate = DateSerial(200, 1, 1)
        '
        Select Case Which
            Case Feiertage.NewYear ' Neujahrstag
                GetHolidayDate = DateSerial(Jahr, 1, 1)
            Case Feiertage.ftErscheinungsfest ' Erscheinungsfest (Hl. Drei Könige)
                GetHolidayDate = DateSerial(Jahr, 1, 6)
            Case Feiertage.ftKarfreitag ' Karfreitag
                ' Easter offsets are signed day counts: -2 is the Friday before Easter and +1 the
                ' Monday after.
                GetHolidayDate = DateAdd("d", -2, GetEasterSunday(Jahr))
            Case Feiertage.ftOstersonntag ' Ostersonntag
                GetHolidayDate = GetEasterSunday(Jahr)
            Case Feiertage.ftOstermontag ' Ostermontag
                GetHolidayDate = DateAdd("d", 1, GetEasterSunday(Jahr))
            Case Feiertage.ftMaifeiertag ' Maifeiertag
                GetHolidayDate = DateSerial(Jahr, 5, 1)
            Case Feiertage.ftChristiHimmelfahrt ' ChristiHimmelfahrt
                ' +39 lands on a Thursday, +50 on the Monday after Pentecost and +60 on a
                ' Thursday. With Easter 2024 on March 31, +39 gives May 9.
                GetHolidayDate = DateAdd("d", 39, GetEasterSunday(Jahr))
            Case Feiertage.ftPfingstmontag ' Pfingstmontag
                GetHolidayDate = DateAdd("d", 50, GetEasterSunday(Jahr))
            Case Feiertage.ftFronleichnam ' Fronleichnam
                GetHolidayDate = DateAdd("d", 60, GetEasterSunday(Jahr))
            Case Feiertage.ftMariaeHimmelfahrt ' Maria Himmelfahrt
                GetHolidayDate = DateSerial(Jahr, 8, 15)
            Case Feiertage.ftTagDerEinheit ' Tag der Deutschen Einheit
                GetHolidayDate = DateSerial(Jahr, 10, 3)
            Case Feiertage.ftReformationstag ' Reformationstag
                GetHolidayDate = DateSerial(Jahr, 10, 31)
            Case Feiertage.ftAllerheiligen ' Allerheiligen
                GetHolidayDate = DateSerial(Jahr, 11, 1)
            Case Feiertage.ftBussUndBettag ' Buss und Bettag
                ' Dec 25 minus its Monday-based weekday (1 to 7) is the Sunday strictly before
                ' Christmas. 28 more days back is the Sunday before the first Advent, and 4 more
                ' gives the Wednesday before that. For 2024, Dec 25 is a Wednesday (3), so 3 + 28
                ' + 4 = 35 days back gives November 20.
                GetHolidayDate = DateAdd(DateInterval.Day, -Weekday(DateSerial(Jahr, 12, 25), FirstDayOfWeek.Monday) - 28 - 4, DateSerial(Jahr, 12, 25))
            Case Feiertage.ftWeihnachtsfeiertag1 ' Weihnachtsfeiertag 1
                GetHolidayDate = DateSerial(Jahr, 12, 25)
            Case Feiertage.ftWeihnachtsfeiertag2 ' Weihnachtsfeiertag 2
                GetHolidayDate = DateSerial(Jahr, 12, 26)
            Case Feiertage.ftValentinstag
                GetHolidayDate = DateSerial(Jahr, 2, 14) ' Valentinstag
            Case Feiertage.ftAltweiberfasching
                ' These four count back from Easter: -52 is a Thursday, -48 a Monday, -47 a
                ' Tuesday and -46 a Wednesday.
                GetHolidayDate = DateAdd("d", -52, GetEasterSunday(Jahr))
            Case Feiertage.ftRosenmontag
                GetHolidayDate = DateAdd("d", -48, GetEasterSunday(Jahr))
            Case Feiertage.ftFastnacht
                GetHolidayDate = DateAdd("d", -47, GetEasterSunday(Jahr))
            Case Feiertage.ftAschermittwoch
                GetHolidayDate = DateAdd("d", -46, GetEasterSunday(Jahr))
            Case Feiertage.ftGruendonnerstag
                GetHolidayDate = DateAdd("d", -3, GetEasterSunday(Jahr))
            Case Feiertage.ftKarsamstag
                GetHolidayDate = DateAdd("d", -1, GetEasterSunday(Jahr))
            Case Feiertage.ftWalpurgisnacht
                GetHolidayDate = DateSerial(Jahr, 4, 30) ' Walpurgisnacht
                '
                ' Muttertag (2. Sonntag im Mai)
                '
            Case Feiertage.ftMuttertag
                ' Starts on April 30 and steps forward before testing, so May 1 is the first day
                ' checked. The second Sunday found (weekday 7 with Monday first) is returned. For
                ' 2024, May 5 and May 12 are Sundays, so the result is May 12.
                dMuttertag = DateSerial(Jahr, 4, 30)
                Do While OK < 2
                    dMuttertag = DateAdd(DateInterval.Day, 1, dMuttertag)
                    If Weekday(dMuttertag, FirstDayOfWeek.Monday) = 7 Then
                        OK = OK + 1
                    End If
                Loop
                GetHolidayDate = dMuttertag
                '
                ' 1. Advent (4. Sonntag vor Weihnachten)
                '
            Case Feiertage.ftAdvent1
                ' Steps back from December 25 before testing, so Christmas itself never counts
                ' even when it is a Sunday. The fourth Sunday found is returned. For 2024, the
                ' Sundays are Dec 22, 15, 8 and 1, so the result is December 1.
                dAdvent1 = DateSerial(Jahr, 12, 25)
                Do While c < 4
                    dAdvent1 = DateAdd(DateInterval.Day, -1, dAdvent1)
                    If Weekday(dAdvent1, FirstDayOfWeek.Monday) = 7 Then
                        c = c + 1
                    End If
                Loop
                GetHolidayDate = dAdvent1
            Case Feiertage.ftNikolaus
                GetHolidayDate = DateSerial(Jahr, 12, 6) ' Nikolaus
                '
                ' 2. Advent (3. Sonntag vor Weihnachten)
                '
            Case Feiertage.ftAdvent2
                ' Same backward search, stopping at the third Sunday before December 25; for 2024
                ' that is December 8.
                dAdvent2 = DateSerial(Jahr, 12, 25)
                Do While BW < 3
                    dAdvent2 = DateAdd(DateInterval.Day, -1, dAdvent2)
                    If Weekday(dAdvent2, FirstDayOfWeek.Monday) = 7 Then
                        BW = BW + 1
                    End If
                Loop
                GetHolidayDate = dAdvent2
                '
                ' 3. Advent (2. Sonntag vor Weihnachten)
                '
            Case Feiertage.ftAdvent3
                ' Same backward search, stopping at the second Sunday; for 2024 that is December
                ' 15.
                dAdvent3 = DateSerial(Jahr, 12, 25)
                Do While MTT < 2
                    dAdvent3 = DateAdd(DateInterval.Day, -1, dAdvent3)
                    If Weekday(dAdvent3, FirstDayOfWeek.Monday) = 7 Then
                        MTT = MTT + 1
                    End If
                Loop
                GetHolidayDate = dAdvent3
                '
                ' 4. Advent (Sonntag vor Weihnachten)
                '
            Case Feiertage.ftAdvent4
                ' Stops at the first Sunday before December 25. When Dec 25 is itself a Sunday
                ' this yields December 18, the same Sunday the Buß- und Bettag formula starts
                ' from.
                dAdvent4 = DateSerial(Jahr, 12, 25)
                Do While A2 < 1
                    dAdvent4 = DateAdd(DateInterval.Day, -1, dAdvent4)
                    If Weekday(dAdvent4, FirstDayOfWeek.Monday) = 7 Then
                        A2 = A2 + 1
                    End If
                Loop
                GetHolidayDate = dAdvent4
            Case Feiertage.ftHeiligabend
                GetHolidayDate = DateSerial(Jahr, 12, 24) ' Heilig Abend
            Case Feiertage.ftSylvester
                GetHolidayDate = DateSerial(Jahr, 12, 31) ' Sylvester
                '
            Case Feiertage.ftAugsburgerFriedensfest
                GetHolidayDate = DateSerial(Jahr, 8, 8) ' Augsburger Friedensfest
                '
            Case Feiertage.ftPfingstSonntag
                ' +49 is the Sunday seven weeks after Easter; the Saturday before it is +48 and
                ' the Monday after it +50.
                GetHolidayDate = DateAdd("d", 49, GetEasterSunday(Jahr)) ' Pfingstsonntag
                '
            Case Feiertage.ftPfingstSamstag
                GetHolidayDate = DateAdd("d", 48, GetEasterSunday(Jahr)) ' Pfingstsamstag
                '
        End Select
        GetHolidayDate = GetHolidayDate
    End Function

    ''' <summary>
    ''' Region value n reads the label of DatabaseLoader.Items(n) at index
    ''' FormTextLoader.StepCounter. A value outside 1 to 16 matches no case and returns
    ''' String.Empty.
    ''' </summary>
    Public Function GetRegionName(ByVal DerTag As Region) As String
        GetRegionName = String.Empty
        Select Case DerTag
            Case Region.BadenWuerttemberg
                GetRegionName = DatabaseLoader.Items(1)._labels(FormTextLoader.StepCounter)
            Case Region.Bayern
                GetRegionName = DatabaseLoader.Items(2)._labels(FormTextLoader.StepCounter)
            Case Region.Berlin
                GetRegionName = DatabaseLoader.Items(3)._labels(FormTextLoader.StepCounter)
            Case Region.Brandenburg
                GetRegionName = DatabaseLoader.Items(4)._labels(FormTextLoader.StepCounter)
            Case Region.Bremen
                GetRegionName = DatabaseLoader.Items(5)._labels(FormTextLoader.StepCounter)
            Case Region.Hamburg
                GetRegionName = DatabaseLoader.Items(6)._labels(FormTextLoader.StepCounter)
            Case Region.Hessen
                GetRegionName = DatabaseLoader.Items(7)._labels(FormTextLoader.StepCounter)
            Case Region.MecklenburgVorpommern
                GetRegionName = DatabaseLoader.Items(8)._labels(FormTextLoader.StepCounter)
            Case Region.Niedersachsen
                GetRegionName = DatabaseLoader.Items(9)._labels(FormTextLoader.StepCounter)
            Case Region.NordrheinWestfalen
                GetRegionName = DatabaseLoader.Items(10)._labels(FormTextLoader.StepCounter)
            Case Region.RheinlandPfalz
                GetRegionName = DatabaseLoader.Items(11)._labels(FormTextLoader.StepCounter)
            Case Region.Saarland
                GetRegionName = DatabaseLoader.Items(12)._labels(FormTextLoader.StepCounter)
            Case Region.Sachsen
                GetRegionName = DatabaseLoader.Items(13)._labels(FormTextLoader.StepCounter)
            Case Region.SachsenAnhalt
                GetRegionName = DatabaseLoader.Items(14)._labels(FormTextLoader.StepCounter)
            Case Region.SchleswigHolstein
                GetRegionName = DatabaseLoader.Items(15)._labels(FormTextLoader.StepCounter)
            Case Region.Thueringen
                GetRegionName = DatabaseLoader.Items(16)._labels(FormTextLoader.StepCounter)
        End Select
        GetRegionName = GetRegionName
    End Function

    ''' <summary>
    ''' Each Feiertage member has its own text array in StringResources, all indexed by
    ''' FormTextLoader.StepCounter, so a new member needs both an array and a case here. Unmatched
    ''' values give String.Empty.
    ''' </summary>
    Public Function GetHolidayName(ByVal FT As Feiertage) As String
        GetHolidayName = String.Empty
        Select Case FT
            Case Feiertage.ftAllerheiligen
                GetHolidayName = StringResources.Allerheiligen(FormTextLoader.StepCounter)
            Case Feiertage.ftBussUndBettag
                GetHolidayName = StringResources.BussUndBettag(FormTextLoader.StepCounter)
            Case Feiertage.ftChristiHimmelfahrt
                GetHolidayName = StringResources.ChristiHimmelfahrt(FormTextLoader.StepCounter)
            Case Feiertage.ftErscheinungsfest
                GetHolidayName = StringResources.Erscheinungsfest(FormTextLoader.StepCounter)
            Case Feiertage.ftFronleichnam
                GetHolidayName = StringResources.Fronleichnam(FormTextLoader.StepCounter)
            Case Feiertage.ftKarfreitag
                GetHolidayName = StringResources.Karfreitag(FormTextLoader.StepCounter)
            Case Feiertage.ftMaifeiertag
                GetHolidayName = StringResources.Maifeiertag(FormTextLoader.StepCounter)
            Case Feiertage.ftMariaeHimmelfahrt
                GetHolidayName = StringResources.MariaeHimmelfahrt(FormTextLoader.StepCounter)
            Case Feiertage.NewYear
                GetHolidayName = StringResources.Neujahr(FormTextLoader.StepCounter)
            Case Feiertage.ftOstermontag
                GetHolidayName = StringResources.Ostermontag(FormTextLoader.StepCounter)
            Case Feiertage.ftOstersonntag
                GetHolidayName = StringResources.Ostersonntag(FormTextLoader.StepCounter)
            Case Feiertage.ftPfingstmontag
                GetHolidayName = StringResources.Pfingstmontag(FormTextLoader.StepCounter)
            Case Feiertage.ftReformationstag
                GetHolidayName = StringResources.Reformationstag(FormTextLoader.StepCounter)
            Case Feiertage.ftTagDerEinheit
                GetHolidayName = StringResources.TagDerEinheit(FormTextLoader.StepCounter)
            Case Feiertage.ftWeihnachtsfeiertag1
                GetHolidayName = StringResources.Weihnachtsfeiertag1(FormTextLoader.StepCounter)
            Case Feiertage.ftWeihnachtsfeiertag2
                GetHolidayName = StringResources.Weihnachtsfeiertag2(FormTextLoader.StepCounter)
            Case Feiertage.ftValentinstag
                GetHolidayName = StringResources.Valentinstag(FormTextLoader.StepCounter)
            Case Feiertage.ftAltweiberfasching
                GetHolidayName = StringResources.Altweiberfasching(FormTextLoader.StepCounter)
            Case Feiertage.ftRosenmontag
                GetHolidayName = StringResources.Rosenmontag(FormTextLoader.StepCounter)
            Case Feiertage.ftFastnacht
                GetHolidayName = StringResources.Fastnacht(FormTextLoader.StepCounter)
            Case Feiertage.ftAschermittwoch
                GetHolidayName = StringResources.Aschermittwoch(FormTextLoader.StepCounter)
            Case Feiertage.ftGruendonnerstag
                GetHolidayName = StringResources.Gruendonnerstag(FormTextLoader.StepCounter)
            Case Feiertage.ftKarsamstag
                GetHolidayName = StringResources.Karsamstag(FormTextLoader.StepCounter)
            Case Feiertage.ftWalpurgisnacht
                GetHolidayName = StringResources.Walpurgisnacht(FormTextLoader.StepCounter)
            Case Feiertage.ftMuttertag
                GetHolidayName = StringResources.Muttertag(FormTextLoader.StepCounter)
            Case Feiertage.ftAdvent1
                GetHolidayName = StringResources.Advent1(FormTextLoader.StepCounter)
            Case Feiertage.ftNikolaus
                GetHolidayName = StringResources.Nikolaus(FormTextLoader.StepCounter)
            Case Feiertage.ftAdvent2
                GetHolidayName = StringResources.Advent2(FormTextLoader.StepCounter)
            Case Feiertage.ftAdvent3
                GetHolidayName = StringResources.Advent3(FormTextLoader.StepCounter)
            Case Feiertage.ftAdvent4
                GetHolidayName = StringResources.Advent4(FormTextLoader.StepCounter)
            Case Feiertage.ftHeiligabend
                GetHolidayName = StringResources.Heiligabend(FormTextLoader.StepCounter)
            Case Feiertage.ftSylvester
                GetHolidayName = StringResources.Sylvester(FormTextLoader.StepCounter)
            Case Feiertage.ftAugsburgerFriedensfest
                GetHolidayName = StringResources.AugsburgerFriedensfest(FormTextLoader.StepCounter)
            Case Feiertage.ftPfingstSonntag
                GetHolidayName = StringResources.PfingstSonntag(FormTextLoader.StepCounter)
            Case Feiertage.ftPfingstSamstag
                GetHolidayName = StringResources.PfingstSamstag(FormTextLoader.StepCounter)
        End Select
        GetHolidayName = GetHolidayName
    End Function

    ''' <summary>
    ''' Nine days return True for every state at once; the other cases are True only for the states
    ''' listed. Any value without a case, such as the Advent Sundays, ftValentinstag or
    ''' ftAugsburgerFriedensfest, is False for all states.
    ''' </summary>
    Public Function IsHolidayInRegion(ByVal FT As Feiertage, ByVal DerTag As Region) As Boolean

        IsHolidayInRegion = False

        Select Case FT

            ' For these days the region argument is not consulted.
            Case Feiertage.NewYear, Feiertage.ftKarfreitag, Feiertage.ftOstermontag, Feiertage.ftMaifeiertag _
                 , Feiertage.ftChristiHimmelfahrt, Feiertage.ftPfingstmontag, Feiertage.ftTagDerEinheit _
                 , Feiertage.ftWeihnachtsfeiertag1, Feiertage.ftWeihnachtsfeiertag2
                IsHolidayInRegion = True
                Exit Function

            Case Feiertage.ftErscheinungsfest
                Select Case DerTag
                    Case Region.SachsenAnhalt, Region.Bayern, Region.BadenWuerttemberg
                        IsHolidayInRegion = True
                End Select
            ' Easter Sunday and, further down, Pentecost Sunday count only for Brandenburg.
            Case Feiertage.ftOstersonntag
                Select Case DerTag
                    Case Region.Brandenburg : IsHolidayInRegion = True
                End Select
            Case Feiertage.ftFronleichnam
                Select Case DerTag
                    ' These six states count Corpus Christi; IsHolidayExcludedInRegion excludes
                    ' two others, and the remaining eight get neither flag.
                    Case Region.NordrheinWestfalen, Region.Hessen, Region.RheinlandPfalz, Region.Bayern, Region.BadenWuerttemberg, Region.Saarland
                        IsHolidayInRegion = True
                End Select
            Case Feiertage.ftMariaeHimmelfahrt
                Select Case DerTag
                    Case Region.Saarland : IsHolidayInRegion = True
                End Select
            Case Feiertage.ftReformationstag
                Select Case DerTag
                    Case Region.MecklenburgVorpommern, Region.Brandenburg, Region.SachsenAnhalt, Region.Sachsen, Region.Thueringen
                        IsHolidayInRegion = True
                End Select
            Case Feiertage.ftAllerheiligen
                Select Case DerTag
                    Case Region.NordrheinWestfalen, Region.RheinlandPfalz, Region.Bayern, Region.BadenWuerttemberg, Region.Saarland
                        IsHolidayInRegion = True
                End Select
            ' Only Sachsen counts this day, while IsHolidayExcludedInRegion excludes it for
            ' Bayern.
            Case Feiertage.ftBussUndBettag
                Select Case DerTag
                    Case Region.Sachsen : IsHolidayInRegion = True
                End Select
            Case Feiertage.ftPfingstSonntag
                Select Case DerTag
                    Case Region.Brandenburg : IsHolidayInRegion = True
                End Select
        End Select
        IsHolidayInRegion = IsHolidayInRegion
    End Function

    ''' <summary>
    ''' Marks days to leave out for a state. Together with IsHolidayInRegion it gives three
    ''' outcomes. For example, ftMariaeHimmelfahrt is included for Saarland, excluded for Bayern,
    ''' and has neither flag for Berlin.
    ''' </summary>
    Public Function IsHolidayExcludedInRegion(ByVal FT As Feiertage, ByVal DerTag As Region) As Boolean

        IsHolidayExcludedInRegion = False

        Select Case FT

            ' The range follows enum numbers, not names. It covers every member from 17 to 32
            ' (ftValentinstag through ftSylvester), plus ftPfingstSamstag, and returns True for
            ' all states.
            Case Feiertage.ftValentinstag To Feiertage.ftSylvester, Feiertage.ftPfingstSamstag
                IsHolidayExcludedInRegion = True
                Exit Function

            ' The empty Brandenburg branch leaves False, and every other state gets True. This
            ' mirrors IsHolidayInRegion, so each state gets exactly one of the two flags for this
            ' day.
            Case Feiertage.ftOstersonntag
                Select Case DerTag
                    Case Region.Brandenburg
                    Case Else
                        IsHolidayExcludedInRegion = True
                End Select
            Case Feiertage.ftFronleichnam
                Select Case DerTag
                    Case Region.SachsenAnhalt, Region.Thueringen
                        IsHolidayExcludedInRegion = True
                End Select
            Case Feiertage.ftMariaeHimmelfahrt
                Select Case DerTag
                    Case Region.Bayern : IsHolidayExcludedInRegion = True
                End Select
            Case Feiertage.ftBussUndBettag
                Select Case DerTag
                    Case Region.Bayern : IsHolidayExcludedInRegion = True
                End Select
            ' No state includes this day in IsHolidayInRegion, so only Bayern carries a flag and
            ' all other states have neither.
            Case Feiertage.ftAugsburgerFriedensfest
                Select Case DerTag
                    Case Region.Bayern : IsHolidayExcludedInRegion = True
                End Select
            Case Feiertage.ftPfingstSonntag
                Select Case DerTag
                    Case Region.Brandenburg
                    Case Else
                        IsHolidayExcludedInRegion = True
                End Select
        End Select
        IsHolidayExcludedInRegion = IsHolidayExcludedInRegion
    End Function
End Module
