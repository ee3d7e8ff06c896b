Imports System.Net

''' <summary>
''' Keeps the current stage index and fixed tables of display strings, refreshes the main form's
''' stage view, and writes preset parameters and per-stage settings records to a SQLite database.
''' RefreshStageView and SaveStageRecord both read the module-wide StageIndex together with
''' FormTextLoader.StepCounter, so StageIndex must be set before either runs. ApplyPreset first
''' overwrites FormDataStore.Parameters(0) and ProjectForm.Data in memory, and only then builds its
''' SQL text from those same objects, so those steps must stay in that order. Both database writes
''' open a fresh connection from Utilities2.TimeText, run one statement, and dispose everything in a
''' Finally. FetchVersionInfo is separate from the database code: it asks a web host for a
''' comma-separated reply and keeps two of its fields in a ServerResponse.
''' </summary>
Module DatabaseHelper
    ''' <summary>
    ''' Module-wide and shared. RefreshStageView uses it as the second index into
    ''' GridDefaults.GridValues and to decide whether the extra panel is shown. SaveStageRecord uses
    ''' it to choose the month, region code and description.
    ''' </summary>
    Public StageIndex As Integer
    ''' <summary>
    ''' Each mode table has eight slots, indexed 0 to 7. Slots 0, 2 and 3 are empty strings here, so
    ''' only indexes 1 and 4 to 7 yield text; an index above 7 throws.
    ''' </summary>
    Public ModeTitles As String() = {String.Empty, StringTable2.GetString(643466208), String.Empty, String.Empty, StringTable2.GetString(643466188), StringTable2.GetString(643466165), StringTable2.GetString(643466146), StringTable2.GetString(643466123)}
    Public ModeDescriptions As String() = {String.Empty, StringTable2.GetString(643465840), String.Empty, String.Empty, StringTable2.GetString(643465822), StringTable2.GetString(643465793), StringTable2.GetString(643465768), StringTable2.GetString(643465747)}
    Public ModeHints As String() = {String.Empty, StringTable2.GetString(643465978), String.Empty, String.Empty, StringTable2.GetString(643465948), StringTable2.GetString(643465923), StringTable2.GetString(643465894), StringTable2.GetString(643465861)}
    Public ModeLabelsLarge As String() = {String.Empty, StringTable2.GetString(643466600), String.Empty, String.Empty, StringTable2.GetString(643466586), StringTable2.GetString(643466561), StringTable2.GetString(643466540), StringTable2.GetString(643466523)}
    ''' <summary>
    ''' Indexes 1, 6 and 7 read the same string id, so those three modes show the same small label.
    ''' ModeStatusTexts below repeats this pattern.
    ''' </summary>
    Public ModeLabelsSmall As String() = {String.Empty, StringTable2.GetString(643466502), String.Empty, String.Empty, StringTable2.GetString(643466740), StringTable2.GetString(643466727), StringTable2.GetString(643466502), StringTable2.GetString(643466502)}
    Public ModeStatusTexts As String() = {String.Empty, StringTable2.GetString(643466710), String.Empty, String.Empty, StringTable2.GetString(643466690), StringTable2.GetString(643466667), StringTable2.GetString(643466710), StringTable2.GetString(643466710)}
    ''' <summary>
    ''' Slot 0 is empty and slots 1 to 7 all read one string id, so any index from 1 to 7 returns
    ''' the same text. LevelNamesB to LevelNamesG follow the same layout, each with its own id.
    ''' </summary>
    Public LevelNamesA As String() = {String.Empty, StringTable2.GetString(643466640), StringTable2.GetString(643466640), StringTable2.GetString(643466640), StringTable2.GetString(643466640), StringTable2.GetString(643466640), StringTable2.GetString(643466640), StringTable2.GetString(643466640)}
    Public LevelNamesB As String() = {String.Empty, StringTable2.GetString(643466364), StringTable2.GetString(643466364), StringTable2.GetString(643466364), StringTable2.GetString(643466364), StringTable2.GetString(643466364), StringTable2.GetString(643466364), StringTable2.GetString(643466364)}
    Public LevelNamesC As String() = {String.Empty, StringTable2.GetString(643466351), StringTable2.GetString(643466351), StringTable2.GetString(643466351), StringTable2.GetString(643466351), StringTable2.GetString(643466351), StringTable2.GetString(643466351), StringTable2.GetString(643466351)}
    Public LevelNamesD As String() = {String.Empty, StringTable2.GetString(643466331), StringTable2.GetString(643466331), StringTable2.GetString(643466331), StringTable2.GetString(643466331), StringTable2.GetString(643466331), StringTable2.GetString(643466331), StringTable2.GetString(643466331)}
    Public LevelNamesE As String() = {String.Empty, StringTable2.GetString(643466292), StringTable2.GetString(643466292), StringTable2.GetString(643466292), StringTable2.GetString(643466292), StringTable2.GetString(643466292), StringTable2.GetString(643466292), StringTable2.GetString(643466292)}
    Public LevelNamesF As String() = {String.Empty, StringTable2.GetString(643466268), StringTable2.GetString(643466268), StringTable2.GetString(643466268), StringTable2.GetString(643466268), StringTable2.GetString(643466268), StringTable2.GetString(643466268), StringTable2.GetString(643466268)}
    Public LevelNamesG As String() = {String.Empty, StringTable2.GetString(643466252), StringTable2.GetString(643466252), StringTable2.GetString(643466252), StringTable2.GetString(643466252), StringTable2.GetString(643466252), StringTable2.GetString(643466252), StringTable2.GetString(643466252)}
    ''' <summary>
    ''' Redraws the stage part of the main form. The label reads the freshly loaded grid cell at row
    ''' FormTextLoader.StepCounter and column StageIndex; the three option panels are always hidden,
    ''' and the extra panel is toggled by the stage.
    ''' </summary>
    Public Sub RefreshStageView()
        ' Must run before GridValues is read; otherwise the label shows whatever the grid held
        ' before the reload.
        GridDefaults.LoadGridValues()
        ApplicationHost.GetForms().Hauptform.lblStageValue.Text = GridDefaults.GridValues(FormTextLoader.StepCounter, StageIndex)
        ApplicationHost.GetForms().Hauptform.pnlOptionsA.Visible = False
        ApplicationHost.GetForms().Hauptform.pnlOptionsB.Visible = False
        ApplicationHost.GetForms().Hauptform.pnlOptionsC.Visible = False
        ' Only a StageIndex of exactly 1 shows the extra panel. Any other value, including 0,
        ' hides it.
        Select Case StageIndex
            Case 1
                ApplicationHost.GetForms().Hauptform.pnlStageExtra.Visible = True
            Case Else
                ApplicationHost.GetForms().Hauptform.pnlStageExtra.Visible = False
        End Select
    End Sub
    ''' <summary>
    ''' Resets the active parameter set and project data to a preset chosen by presetType, adds
    ''' edition-specific texts, and writes the result as one SQL statement. The connection and
    ''' command are created at the start but are only opened after all in-memory values are set.
    ''' </summary>
    Public Sub ApplyPreset(ByVal presetType As Integer)
        Dim connection As New SQLite.SQLiteConnection
        Dim command As New SQLite.SQLiteCommand
        ' Matched against enumGameType members. Any other value, including 0, falls through to
        ' Case Else and gets the default preset.
        Select Case presetType
            Case enumGameType.IpBpPlague
                FormDataStore.Parameters(0).FlowTemperature = 0.25
                FormDataStore.Parameters(0).ReturnTemperature = 0.25
                FormDataStore.Parameters(0).OutdoorTempOffset = 0.03
                FormDataStore.Parameters(0).SimulationWeek = 120
                ' ReDim without Preserve throws away any existing monthly factors, leaving one
                ' element. Only element 0 is written to the database later.
                ReDim FormDataStore.Parameters(0).MonthlyFactors(0)
                FormDataStore.Parameters(0).MonthlyFactors(0) = 0.14
                FormDataStore.Parameters(0).StepSize = 1
                FormDataStore.Parameters(0).UsageUnitsA = 1000000
                FormDataStore.Parameters(0).UsageUnitsC = 250000
                FormDataStore.Parameters(0).ProjectName = StringTable2.GetString(643544539)
                FormDataStore.Parameters(0).InsulationClass = 120
                ProjectForm.Data.Code = StringTable2.GetString(643466481)
                ProjectForm.Data.Address = StringTable2.GetString(643544539)
                ProjectForm.Data.Location = StringTable2.GetString(643466460)
                ProjectForm.Data.Contact = StringTable2.GetString(643466448)
                ProjectForm.Data.Email = StringTable2.GetString(643466481)
                ProjectForm.Data.Notes = StringTable2.GetString(643544539)
                ProjectForm.Data.Remarks = StringTable2.GetString(643466460)
                ' This preset and Case Else turn on pumps A to E. The three presets after it set
                ' only A and B, so C to E keep whatever values they already held.
                FormDataStore.Parameters(0).EnablePumpA = True
                FormDataStore.Parameters(0).EnablePumpB = True
                FormDataStore.Parameters(0).EnablePumpC = True
                FormDataStore.Parameters(0).EnablePumpD = True
                FormDataStore.Parameters(0).EnablePumpE = True
                ' StartDate takes the current clock time, which is then formatted into the SQL
                ' text with a fixed pattern.
                FormDataStore.Parameters(0).StartDate = Now
                FormDataStore.Parameters(0).StartMonthIndex = 10
                FormDataStore.Parameters(0).AltFlowTemperature = 0.3
                FormDataStore.Parameters(0).AltReturnTemperature = 0.3
                ' Level and the minimum and maximum flow temperatures are set only by the four
                ' named presets. Case Else leaves their previous values unchanged, yet they are
                ' still written out below.
                FormDataStore.Parameters(0).Level = 1
                FormDataStore.Parameters(0).MinFlowTemperature = 0.05
                FormDataStore.Parameters(0).MaxFlowTemperature = 0.05
            ' IpLp, Survival and Onslaught use the same numbers (0.1, 180, 0.09, 15, 0.12, 0.05)
            ' and differ only in which strings they look up.
            Case enumGameType.IpLp
                FormDataStore.Parameters(0).FlowTemperature = 0.1
                FormDataStore.Parameters(0).ReturnTemperature = 0.1
                FormDataStore.Parameters(0).OutdoorTempOffset = 0.03
                FormDataStore.Parameters(0).SimulationWeek = 180
                ReDim FormDataStore.Parameters(0).MonthlyFactors(0)
                FormDataStore.Parameters(0).MonthlyFactors(0) = 0.09
                FormDataStore.Parameters(0).StepSize = 1
                FormDataStore.Parameters(0).UsageUnitsA = 1000000
                FormDataStore.Parameters(0).UsageUnitsC = 250000
                FormDataStore.Parameters(0).ProjectName = StringTable2.GetString(643466425)
                FormDataStore.Parameters(0).InsulationClass = 180
                ProjectForm.Data.Code = StringTable2.GetString(643466418)
                ProjectForm.Data.Address = StringTable2.GetString(643466425)
                ProjectForm.Data.Location = StringTable2.GetString(643466398)
                ProjectForm.Data.Contact = StringTable2.GetString(643466387)
                ProjectForm.Data.Email = StringTable2.GetString(643466418)
                ProjectForm.Data.Notes = StringTable2.GetString(643466425)
                ProjectForm.Data.Remarks = StringTable2.GetString(643466398)
                FormDataStore.Parameters(0).EnablePumpA = True
                FormDataStore.Parameters(0).EnablePumpB = True
                FormDataStore.Parameters(0).StartDate = Now
                FormDataStore.Parameters(0).StartMonthIndex = 15
                FormDataStore.Parameters(0).AltFlowTemperature = 0.12
                FormDataStore.Parameters(0).AltReturnTemperature = 0.12
                FormDataStore.Parameters(0).Level = 1
                FormDataStore.Parameters(0).MinFlowTemperature = 0.05
                FormDataStore.Parameters(0).MaxFlowTemperature = 0.05
            Case enumGameType.Survival
                FormDataStore.Parameters(0).FlowTemperature = 0.1
                FormDataStore.Parameters(0).ReturnTemperature = 0.1
                FormDataStore.Parameters(0).OutdoorTempOffset = 0.03
                FormDataStore.Parameters(0).SimulationWeek = 180
                ReDim FormDataStore.Parameters(0).MonthlyFactors(0)
                FormDataStore.Parameters(0).MonthlyFactors(0) = 0.09
                FormDataStore.Parameters(0).StepSize = 1
                FormDataStore.Parameters(0).UsageUnitsA = 1000000
                FormDataStore.Parameters(0).UsageUnitsC = 250000
                FormDataStore.Parameters(0).ProjectName = StringTable2.GetString(643466370)
                FormDataStore.Parameters(0).InsulationClass = 180
                ProjectForm.Data.Code = StringTable2.GetString(643467127)
                ProjectForm.Data.Address = StringTable2.GetString(643466370)
                ProjectForm.Data.Location = StringTable2.GetString(643467103)
                ProjectForm.Data.Contact = StringTable2.GetString(643467087)
                ProjectForm.Data.Email = StringTable2.GetString(643467127)
                ProjectForm.Data.Notes = StringTable2.GetString(643466370)
                ProjectForm.Data.Remarks = StringTable2.GetString(643467103)
                FormDataStore.Parameters(0).EnablePumpA = True
                FormDataStore.Parameters(0).EnablePumpB = True
                FormDataStore.Parameters(0).StartDate = Now
                FormDataStore.Parameters(0).StartMonthIndex = 15
                FormDataStore.Parameters(0).AltFlowTemperature = 0.12
                FormDataStore.Parameters(0).AltReturnTemperature = 0.12
                FormDataStore.Parameters(0).Level = 1
                FormDataStore.Parameters(0).MinFlowTemperature = 0.05
                FormDataStore.Parameters(0).MaxFlowTemperature = 0.05
            Case enumGameType.Onslaught
                FormDataStore.Parameters(0).FlowTemperature = 0.1
                FormDataStore.Parameters(0).ReturnTemperature = 0.1
                FormDataStore.Parameters(0).OutdoorTempOffset = 0.03
                FormDataStore.Parameters(0).SimulationWeek = 180
                ReDim FormDataStore.Parameters(0).MonthlyFactors(0)
                FormDataStore.Parameters(0).MonthlyFactors(0) = 0.09
                FormDataStore.Parameters(0).StepSize = 1
                FormDataStore.Parameters(0).UsageUnitsA = 1000000
                FormDataStore.Parameters(0).UsageUnitsC = 250000
                FormDataStore.Parameters(0).ProjectName = StringTable2.GetString(643467065)
                FormDataStore.Parameters(0).InsulationClass = 180
                ProjectForm.Data.Code = StringTable2.GetString(643467127)
                ProjectForm.Data.Address = StringTable2.GetString(643467065)
                ProjectForm.Data.Location = StringTable2.GetString(643467053)
                ProjectForm.Data.Contact = StringTable2.GetString(643467087)
                ProjectForm.Data.Email = StringTable2.GetString(643467127)
                ProjectForm.Data.Notes = StringTable2.GetString(643467065)
                ProjectForm.Data.Remarks = StringTable2.GetString(643467053)
                FormDataStore.Parameters(0).EnablePumpA = True
                FormDataStore.Parameters(0).EnablePumpB = True
                FormDataStore.Parameters(0).StartDate = Now
                FormDataStore.Parameters(0).StartMonthIndex = 15
                FormDataStore.Parameters(0).AltFlowTemperature = 0.12
                FormDataStore.Parameters(0).AltReturnTemperature = 0.12
                FormDataStore.Parameters(0).Level = 1
                FormDataStore.Parameters(0).MinFlowTemperature = 0.05
                FormDataStore.Parameters(0).MaxFlowTemperature = 0.05
            ' Default preset: StepSize is 15 instead of 1, and both usage counts are ten times
            ' smaller (100000 against 1000000, 25000 against 250000).
            Case Else
                FormDataStore.Parameters(0).FlowTemperature = 0.32
                FormDataStore.Parameters(0).ReturnTemperature = 0.32
                FormDataStore.Parameters(0).OutdoorTempOffset = 0.03
                FormDataStore.Parameters(0).SimulationWeek = 120
                ReDim FormDataStore.Parameters(0).MonthlyFactors(0)
                FormDataStore.Parameters(0).MonthlyFactors(0) = 0.2
                ' StepSize, like pumps C to E, is set in memory but is not part of the statement
                ' this method builds.
                FormDataStore.Parameters(0).StepSize = 15
                FormDataStore.Parameters(0).UsageUnitsA = 100000
                FormDataStore.Parameters(0).UsageUnitsC = 25000
                FormDataStore.Parameters(0).ProjectName = StringTable2.GetString(643467041)
                FormDataStore.Parameters(0).InsulationClass = 120
                ProjectForm.Data.Code = StringTable2.GetString(643466418)
                ProjectForm.Data.Address = StringTable2.GetString(643467041)
                ProjectForm.Data.Location = StringTable2.GetString(643467029)
                ProjectForm.Data.Contact = StringTable2.GetString(643466387)
                ProjectForm.Data.Email = StringTable2.GetString(643466418)
                ProjectForm.Data.Notes = StringTable2.GetString(643467041)
                ProjectForm.Data.Remarks = StringTable2.GetString(643467029)
                FormDataStore.Parameters(0).EnablePumpA = True
                FormDataStore.Parameters(0).EnablePumpB = True
                FormDataStore.Parameters(0).EnablePumpC = True
                FormDataStore.Parameters(0).EnablePumpD = True
                FormDataStore.Parameters(0).EnablePumpE = True
                FormDataStore.Parameters(0).StartDate = Now
                FormDataStore.Parameters(0).StartMonthIndex = 10
                FormDataStore.Parameters(0).AltFlowTemperature = 0.27
                FormDataStore.Parameters(0).AltReturnTemperature = 0.27
        End Select
        ' Adds edition texts based on StringTable.TableVersion. A version that matches none of the
        ' five cases leaves Name, Owner, Phone, Fax, SpareA, TextA and TextB at their prior
        ' values.
        Select Case StringTable.TableVersion
            Case enumEd.Original1_5
                ProjectForm.Data.Name = StringTable2.GetString(643467011)
                ProjectForm.Data.Owner = StringTable2.GetString(643467247)
                ProjectForm.Data.Phone = StringTable2.GetString(643467226)
                ProjectForm.Data.Fax = StringTable2.GetString(643467202)
                ' SpareA takes the edition name from StringResources.EditionNames, indexed by the
                ' same TableVersion value.
                ProjectForm.Data.SpareA = StringResources.EditionNames(StringTable.TableVersion)
                FormDataStore.Parameters(0).TextA = StringTable2.GetString(643467169)
                FormDataStore.Parameters(0).TextB = StringTable2.GetString(643467148)
            Case enumEd.Original1_5_N
                ProjectForm.Data.Name = StringTable2.GetString(643466869)
                ProjectForm.Data.Owner = StringTable2.GetString(643466849)
                ProjectForm.Data.Phone = StringTable2.GetString(643466838)
                ProjectForm.Data.Fax = StringTable2.GetString(643466809)
                ProjectForm.Data.SpareA = StringResources.EditionNames(StringTable.TableVersion)
                FormDataStore.Parameters(0).TextA = StringTable2.GetString(643466786)
                FormDataStore.Parameters(0).TextB = StringTable2.GetString(643466761)
            Case enumEd.PoA
                ProjectForm.Data.Name = StringTable2.GetString(643466995)
                ProjectForm.Data.Owner = StringTable2.GetString(643466968)
                ProjectForm.Data.Phone = StringTable2.GetString(643466949)
                ProjectForm.Data.Fax = StringTable2.GetString(643466921)
                ProjectForm.Data.SpareA = StringResources.EditionNames(StringTable.TableVersion)
                FormDataStore.Parameters(0).TextA = StringTable2.GetString(643479928)
                FormDataStore.Parameters(0).TextB = StringTable2.GetString(643479887)
            Case enumEd.Maelstrom
                ProjectForm.Data.Name = StringTable2.GetString(643479838)
                ProjectForm.Data.Owner = StringTable2.GetString(643479814)
                ProjectForm.Data.Phone = StringTable2.GetString(643480048)
                ProjectForm.Data.Fax = StringTable2.GetString(643480031)
                ProjectForm.Data.SpareA = StringResources.EditionNames(StringTable.TableVersion)
                FormDataStore.Parameters(0).TextA = StringTable2.GetString(643480002)
                FormDataStore.Parameters(0).TextB = StringTable2.GetString(643479971)
            Case enumEd.VotE
                ProjectForm.Data.Name = StringTable2.GetString(643479676)
                ProjectForm.Data.Owner = StringTable2.GetString(643479653)
                ProjectForm.Data.Phone = StringTable2.GetString(643479637)
                ProjectForm.Data.Fax = StringTable2.GetString(643479622)
                ProjectForm.Data.SpareA = StringResources.EditionNames(StringTable.TableVersion)
                FormDataStore.Parameters(0).TextA = StringTable2.GetString(643479575)
                FormDataStore.Parameters(0).TextB = StringTable2.GetString(643479805)
        End Select
        ' Uses the same connection string source as SaveStageRecord and UsageStore.
        connection.ConnectionString = Utilities2.TimeText
        ' The Try has no Catch, so open or execution errors reach the caller. The Finally still
        ' disposes the command and closes and disposes the connection.
        Try
        connection.Open()
        command.Connection = connection
        With command
            Dim reader As SQLite.SQLiteDataReader
            ' Field order in the statement: the three temperatures, week, factor, usage counts,
            ' project name, insulation class, the ProjectForm texts, pumps A and B, start date,
            ' month index, SpareA, TextA, TextB, the alternate temperatures, level, min and max
            ' flow, then the literal 1. Each Double uses the same format pattern and the same
            ' Replace pair, so all decimals share one textual form. Booleans go through CByte,
            ' which gives 0 for False and 255 for True.
            .CommandText = StringTable2.GetString(643499689) & Replace(Format(FormDataStore.Parameters(0).FlowTemperature, StringTable2.GetString(643499655)), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643512698) & Replace(Format(FormDataStore.Parameters(0).ReturnTemperature, StringTable2.GetString(643499655)), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643513099) & Replace(Format(FormDataStore.Parameters(0).OutdoorTempOffset, StringTable2.GetString(643499655)), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643513280) & FormDataStore.Parameters(0).SimulationWeek & StringTable2.GetString(643512957) & Replace(Format(FormDataStore.Parameters(0).MonthlyFactors(0), StringTable2.GetString(643499655)), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643513079) & FormDataStore.Parameters(0).UsageUnitsA & StringTable2.GetString(643513016) & FormDataStore.Parameters(0).UsageUnitsC & StringTable2.GetString(643512988) & FormDataStore.Parameters(0).ProjectName & StringTable2.GetString(643513847) & FormDataStore.Parameters(0).InsulationClass & StringTable2.GetString(643513826) & ProjectForm.Data.ProjectNumber & StringTable2.GetString(643513801) & ProjectForm.Data.Name & StringTable2.GetString(643513784) & ProjectForm.Data.Code & StringTable2.GetString(643513741) & ProjectForm.Data.Address & StringTable2.GetString(643513469) & ProjectForm.Data.Location & StringTable2.GetString(643513453) & ProjectForm.Data.Owner & StringTable2.GetString(643513434) & ProjectForm.Data.Contact & StringTable2.GetString(643513414) & ProjectForm.Data.Phone & StringTable2.GetString(643513392) & ProjectForm.Data.Fax & StringTable2.GetString(643513374) & ProjectForm.Data.Email & StringTable2.GetString(643513573) & ProjectForm.Data.Notes & StringTable2.GetString(643513552) & ProjectForm.Data.Remarks & StringTable2.GetString(643513535) & CByte(FormDataStore.Parameters(0).EnablePumpA) & StringTable2.GetString(643513517) & CByte(FormDataStore.Parameters(0).EnablePumpB) & StringTable2.GetString(643514229) & Format(FormDataStore.Parameters(0).StartDate, StringTable2.GetString(643514202)) & StringTable2.GetString(643514181) & FormDataStore.Parameters(0).StartMonthIndex & StringTable2.GetString(643514114) & ProjectForm.Data.SpareA & StringTable2.GetString(643510413) & FormDataStore.Parameters(0).TextA & StringTable2.GetString(643511159) & FormDataStore.Parameters(0).TextB & StringTable2.GetString(643510985) & Replace(Format(FormDataStore.Parameters(0).AltFlowTemperature, StringTable2.GetString(643499655)), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643510958) & Replace(Format(FormDataStore.Parameters(0).AltReturnTemperature, StringTable2.GetString(643499655)), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643479784) & FormDataStore.Parameters(0).Level & StringTable2.GetString(643511397) & Replace(Format(FormDataStore.Parameters(0).MinFlowTemperature, StringTable2.GetString(643499655)), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643511372) & Replace(Format(FormDataStore.Parameters(0).MaxFlowTemperature, StringTable2.GetString(643499655)), StringTable2.GetString(643498903), StringTable2.GetString(643532695)) & StringTable2.GetString(643509367) & 1 & StringTable2.GetString(643501819)
            ' The reader is closed at once and nothing is read, so only the statement's side
            ' effect matters.
            reader = .ExecuteReader()
            reader.Close()
        End With
        Finally
            command.Dispose()
            connection.Close()
            connection.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Fills Scheduler._savedSettings(recordIndex) from the current stage, SettingsId and
    ''' StepCounter, then writes that record with one SQL statement. recordIndex must lie within the
    ''' array, or the first access throws before any connection is opened.
    ''' </summary>
    Public Sub SaveStageRecord(ByVal recordIndex As Integer)
        Dim connection As New SQLite.SQLiteConnection
        Dim command As New SQLite.SQLiteCommand

        Dim reader As SQLite.SQLiteDataReader
        With Scheduler._savedSettings(recordIndex)
            ' The literal cases 1, 2 and 3 are tested before the enumGameType cases. Because
            ' Select Case runs only the first match, an enum member equal to 1, 2 or 3 would never
            ' reach its own branch. Stages 2 and 3 leave month, region code and description
            ' unchanged.
            Select Case StageIndex
                ' Stage 1 uses month 12. Every other filled stage uses month 1, except IpLp, which
                ' uses month 9.
                Case 1
                    .Month = 12
                    .RegionCode = StringTable2.GetString(643471681)
                    .Description = StringTable2.GetString(643479760)
                Case 2
                Case 3
                Case enumGameType.Onslaught
                    .Month = 1
                    .RegionCode = StringTable2.GetString(643467065)
                    .Description = StringTable2.GetString(643467053)
                Case enumGameType.Survival
                    .Month = 1
                    .RegionCode = StringTable2.GetString(643466370)
                    .Description = StringTable2.GetString(643467103)
                Case enumGameType.IpLp
                    .Month = 9
                    .RegionCode = StringTable2.GetString(643466425)
                    .Description = StringTable2.GetString(643466398)
                Case enumGameType.IpBpPlague
                    .Month = 1
                    .RegionCode = StringTable2.GetString(643544539)
                    .Description = StringTable2.GetString(643466460)
            End Select
            ' Title depends on both SettingsId and StepCounter. Any SettingsId or StepCounter not
            ' listed leaves the existing Title in place.
            Select Case .SettingsId
                Case enumVersion.songsOfDefiance
                    Select Case FormTextLoader.StepCounter
                        Case enumRace.DE
                            .Title = StringTable2.GetString(643479750)
                        Case enumRace.DH
                            .Title = StringTable2.GetString(643479723)
                        Case enumRace.EL
                            .Title = StringTable2.GetString(643479689)
                        Case enumRace.LE
                            .Title = StringTable2.GetString(643480402)
                        Case enumRace.UD
                            .Title = StringTable2.GetString(643480367)
                    End Select
                Case enumVersion.original
                    Select Case FormTextLoader.StepCounter
                        Case enumRace.DE
                            .Title = StringTable2.GetString(643480556)
                        Case enumRace.DH
                            .Title = StringTable2.GetString(643480529)
                        Case enumRace.EL
                            .Title = StringTable2.GetString(643480503)
                        Case enumRace.LE
                            .Title = StringTable2.GetString(643480180)
                        Case enumRace.UD
                            .Title = StringTable2.GetString(643480150)
                    End Select
            End Select
            ' Reference depends on StepCounter alone. An unlisted value keeps the old Reference.
            Select Case FormTextLoader.StepCounter
                Case enumRace.DE
                    .Reference = StringTable2.GetString(643480089)
                Case enumRace.DH
                    .Reference = StringTable2.GetString(643480066)
                Case enumRace.EL
                    .Reference = StringTable2.GetString(643480294)
                Case enumRace.LE
                    .Reference = StringTable2.GetString(643480245)
                Case enumRace.UD
                    .Reference = StringTable2.GetString(643480217)
            End Select
        End With
        connection.ConnectionString = Utilities2.TimeText
        Try
        connection.Open()
        command.Connection = connection
        With command
            ' Writes Month, RegionCode, Description, Title, Reference and ModeIndex, then
            ' SettingsId as the last value. ModeIndex is not set here, so it goes out exactly as
            ' already stored in the record.
            .CommandText = StringTable2.GetString(643480192) & Scheduler._savedSettings(recordIndex).Month & StringTable2.GetString(643472809) & Scheduler._savedSettings(recordIndex).RegionCode & StringTable2.GetString(643472404) & Scheduler._savedSettings(recordIndex).Description & StringTable2.GetString(643480923) & Scheduler._savedSettings(recordIndex).Title & StringTable2.GetString(643472389) & Scheduler._savedSettings(recordIndex).Reference & StringTable2.GetString(643472598) & Scheduler._savedSettings(recordIndex).ModeIndex & StringTable2.GetString(643509367) & Scheduler._savedSettings(recordIndex).SettingsId & StringTable2.GetString(643501819)
            ' The same execute-and-close pattern as ApplyPreset, with the same Finally cleanup and
            ' no Catch.
            reader = .ExecuteReader()
            reader.Close()
        End With
        Finally
            command.Dispose()
            connection.Close()
            connection.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Builds a URL from a fixed prefix, the trimmed host, a fixed middle part and the query, then
    ''' parses the reply. An empty or Nothing query, a failed request, a non-OK status or a
    ''' malformed body all return a ServerResponse with neither field set.
    ''' </summary>
    Public Function FetchVersionInfo(ByVal host As String, ByVal query As String) As ServerResponse
        Dim result As New ServerResponse
        If Not String.IsNullOrEmpty(query) Then
            ' host is trimmed outside any Try, so a Nothing host throws here instead of returning
            ' the empty result.
            Dim request As HttpWebRequest = DirectCast(WebRequest.Create(Convert.ToString(StringTable2.GetString(643480907) & host.Trim & StringTable2.GetString(643480866)) & query), HttpWebRequest)
            Dim response As HttpWebResponse
            Try
                ' HttpWebRequest.GetResponse throws a WebException for error statuses and
                ' connection failures, and the Catch turns all of these into an empty result.
                ' TryCast gives Nothing instead of throwing if the response is not HTTP.
                response = (TryCast(request.GetResponse, HttpWebResponse))
            Catch
                Return result
            End Try
            If Not response Is Nothing Then
                Try
                If response.StatusCode = HttpStatusCode.OK Then
                    ' The body is decoded as ASCII, so any non-ASCII bytes do not come through
                    ' unchanged.
                    Dim reader As New IO.StreamReader(response.GetResponseStream(), System.Text.Encoding.ASCII)
                    Dim content As String = reader.ReadToEnd
                    reader.Close()
                    If Not String.IsNullOrEmpty(content) Then
                        Dim parts As String() = content.Split(New Char() {","c})
                        ' Exactly four comma-separated fields are required. For example, "a,b,c,d"
                        ' sets the version to "c" and the link to "d", while "a,b,c" or
                        ' "a,b,c,d,e" sets neither.
                        If parts.Length = 4 Then
                            result.SetVersion(parts(2))
                            result.SetLink(parts(3))
                        End If
                    End If
                End If
                Finally
                    ' The response is released even if reading throws. That exception still
                    ' reaches the caller, because there is no Catch here.
                    response.Close()
                End Try
            End If
        End If
        Return result
    End Function
    Partial Public NotInheritable Class ServerResponse
        ''' <summary>
        ''' Stays Nothing until FetchVersionInfo receives a well-formed four-field reply. _link
        ''' below follows the same rule.
        ''' </summary>
        Private _version As String
        Private _link As String
        Public Sub SetVersion(ByVal value As String)
            _version = value
        End Sub
        Public Sub SetLink(ByVal value As String)
            _link = value
        End Sub
    End Class
End Module
