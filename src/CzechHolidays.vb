''' <summary>
''' Turns Czech public holidays into calendar dates and display names, and decides which members of
''' the German holiday enum count as observed. GetCzechHolidayDate and GetCzechHolidayName both
''' switch on the same FeiertageCZ value, so a caller passes one member to each to pair a date with
''' its text. Fixed holidays are built from the year alone, while the two movable ones depend on
''' GermanHolidays.GetEasterSunday for that year. IsCzechHolidayObserved is separate from the other
''' two: it takes German enum values and Czech code never feeds it.
''' </summary>
Module CzechHolidays

    ''' <summary>
    ''' Each member has an explicit value from 1 to 13. Both Select Case blocks list every member by
    ''' name, so a new member needs a Case in each function, or it returns the year-200 date and an
    ''' empty name.
    ''' </summary>
    Public Enum FeiertageCZ
        ftTagderErneuerung = 1
        ftKarfreitag = 2
        ftOstermontag = 3
        ftTagderArbeit = 4
        ftTagdesSieges = 5
        ftTagderSlawenapostel = 6
        ftTagderVerbrennung = 7
        ftTagderStaatlichkeit = 8
        ftTagderEntstehung = 9
        ftTagdesKampfes = 10
        ftHeiligabend = 11
        ftWeihnachtsfeiertag1 = 12
        ftWeihnachtsfeiertag2 = 13
    End Enum

    ''' <summary>
    ''' Uses the same fixed dates and Easter offsets as the German table and reuses
    ''' GermanHolidays.GetEasterSunday. Karfreitag is Easter -2 and Ostermontag is Easter +1. A
    ''' Which not matched returns 1 January of year 200.
    ''' </summary>
    Public Function GetCzechHolidayDate(ByVal Which As FeiertageCZ, ByVal Jahr As Long) As Date
        '
        GetCzechHolidayDate = DateSerial(200, 1, 1)
        '
        Select Case Which
            ' Each Case only assigns the return value, and the Select ends after the first match,
            ' so exactly one date is produced for a listed member.
            Case FeiertageCZ.ftTagderErneuerung
                GetCzechHolidayDate = DateSerial(Jahr, 1, 1)
            Case FeiertageCZ.ftKarfreitag
                ' DateAdd with "d" counts calendar days and rolls across month ends. If Easter
                ' Sunday is 1 April, Karfreitag comes out as 30 March; if Easter Sunday is 31
                ' March, Ostermontag on the next line is 1 April.
                GetCzechHolidayDate = DateAdd("d", -2, GermanHolidays.GetEasterSunday(Jahr))
            Case FeiertageCZ.ftOstermontag
                GetCzechHolidayDate = DateAdd("d", 1, GermanHolidays.GetEasterSunday(Jahr))
            Case FeiertageCZ.ftTagderArbeit
                GetCzechHolidayDate = DateSerial(Jahr, 5, 1)
            Case FeiertageCZ.ftTagdesSieges
                GetCzechHolidayDate = DateSerial(Jahr, 5, 8)
            Case FeiertageCZ.ftTagderSlawenapostel
                GetCzechHolidayDate = DateSerial(Jahr, 7, 5)
            Case FeiertageCZ.ftTagderVerbrennung
                GetCzechHolidayDate = DateSerial(Jahr, 7, 6)
            Case FeiertageCZ.ftTagderStaatlichkeit
                GetCzechHolidayDate = DateSerial(Jahr, 9, 28)
            Case FeiertageCZ.ftTagderEntstehung
                GetCzechHolidayDate = DateSerial(Jahr, 10, 28)
            Case FeiertageCZ.ftTagdesKampfes
                GetCzechHolidayDate = DateSerial(Jahr, 11, 17)
            Case FeiertageCZ.ftHeiligabend
                GetCzechHolidayDate = DateSerial(Jahr, 12, 24)
            Case FeiertageCZ.ftWeihnachtsfeiertag1
                GetCzechHolidayDate = DateSerial(Jahr, 12, 25)
            Case FeiertageCZ.ftWeihnachtsfeiertag2
                GetCzechHolidayDate = DateSerial(Jahr, 12, 26)
        End Select
        GetCzechHolidayDate = GetCzechHolidayDate
    End Function

    ''' <summary>
    ''' Karfreitag, Ostermontag, Heiligabend and both Christmas days reuse the German
    ''' StringResources entries. ftTagderArbeit shows the Maifeiertag text. An unmatched value gives
    ''' an empty string.
    ''' </summary>
    Public Function GetCzechHolidayName(ByVal DerFT As FeiertageCZ) As String

        ' Presetting String.Empty makes a value outside the Case list return an empty string
        ' rather than Nothing.
        GetCzechHolidayName = String.Empty
        Select Case DerFT
            ' Every lookup indexes its resource with the value FormTextLoader.StepCounter holds at
            ' the moment of the call. The same holiday can therefore return different text if that
            ' counter changes between calls.
            Case FeiertageCZ.ftTagderErneuerung : GetCzechHolidayName = StringResources.TagDerErneuerung(FormTextLoader.StepCounter)
            Case FeiertageCZ.ftKarfreitag : GetCzechHolidayName = StringResources.Karfreitag(FormTextLoader.StepCounter)
            Case FeiertageCZ.ftOstermontag : GetCzechHolidayName = StringResources.Ostermontag(FormTextLoader.StepCounter)
            Case FeiertageCZ.ftTagderArbeit : GetCzechHolidayName = StringResources.Maifeiertag(FormTextLoader.StepCounter)
            Case FeiertageCZ.ftTagdesSieges : GetCzechHolidayName = StringResources.TagDesSieges(FormTextLoader.StepCounter)
            Case FeiertageCZ.ftTagderSlawenapostel : GetCzechHolidayName = StringResources.TagDerSlawenapostel(FormTextLoader.StepCounter)
            Case FeiertageCZ.ftTagderVerbrennung : GetCzechHolidayName = StringResources.TagDerVerbrennung(FormTextLoader.StepCounter)
            Case FeiertageCZ.ftTagderStaatlichkeit : GetCzechHolidayName = StringResources.TagDerStaatlichkeit(FormTextLoader.StepCounter)
            Case FeiertageCZ.ftTagderEntstehung : GetCzechHolidayName = StringResources.TagDerEntstehung(FormTextLoader.StepCounter)
            Case FeiertageCZ.ftTagdesKampfes : GetCzechHolidayName = StringResources.TagDesKampfes(FormTextLoader.StepCounter)
            Case FeiertageCZ.ftHeiligabend : GetCzechHolidayName = StringResources.Heiligabend(FormTextLoader.StepCounter)
            Case FeiertageCZ.ftWeihnachtsfeiertag1 : GetCzechHolidayName = StringResources.Weihnachtsfeiertag1(FormTextLoader.StepCounter)
            Case FeiertageCZ.ftWeihnachtsfeiertag2 : GetCzechHolidayName = StringResources.Weihnachtsfeiertag2(FormTextLoader.StepCounter)
        End Select
        GetCzechHolidayName = GetCzechHolidayName
    End Function

    ''' <summary>
    ''' Takes the German Feiertage enum, not FeiertageCZ. Returns True for NewYear through
    ''' ftAllerheiligen (values 1 to 13, listed one by one). ftBussUndBettag and every later member
    ''' give False.
    ''' </summary>
    Public Function IsCzechHolidayObserved(ByVal FT As GermanHolidays.Feiertage, ByVal DerTag As GermanHolidays.Region) As Boolean

        ' False is the default, so any value the Case list below does not name reports not
        ' observed.
        IsCzechHolidayObserved = False
        Select Case FT
            ' The comma-separated list matches by enum member. A member added to Feiertage later,
            ' even one placed inside the existing numeric range, stays False until it is named
            ' here.
            Case GermanHolidays.Feiertage.NewYear, GermanHolidays.Feiertage.ftErscheinungsfest, GermanHolidays.Feiertage.ftKarfreitag _
                , GermanHolidays.Feiertage.ftOstersonntag, GermanHolidays.Feiertage.ftOstermontag, GermanHolidays.Feiertage.ftMaifeiertag _
                , GermanHolidays.Feiertage.ftChristiHimmelfahrt, GermanHolidays.Feiertage.ftPfingstmontag, GermanHolidays.Feiertage.ftFronleichnam _
                , GermanHolidays.Feiertage.ftMariaeHimmelfahrt, GermanHolidays.Feiertage.ftTagDerEinheit, GermanHolidays.Feiertage.ftReformationstag _
                , GermanHolidays.Feiertage.ftAllerheiligen
                ' Exit Function returns True at once and skips the trailing assignment, which
                ' leaves the result unchanged anyway.
                IsCzechHolidayObserved = True
                Exit Function
        End Select
        IsCzechHolidayObserved = IsCzechHolidayObserved

    End Function
End Module
