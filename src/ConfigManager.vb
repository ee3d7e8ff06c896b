''' <summary>
''' Keeps the program's settings in the shared Config structure and moves them between a "key,
''' separator, value" text file, the language, region and currency selections in other modules, and
''' the main form's menus. LoadConfig fills Config from Utilities2.ImportPath and calls
''' AppendLogEntry for each key it did not find. SaveValues and SaveConfig write current values back
''' through SaveSetting, which rewrites one key in the settings file under the startup folder.
''' ApplyLanguage, ApplyFuelType and ApplyHeatingType set the step, stage and catalog indexes that
''' UpdateMenuChecks then reads, so they must run before it.
''' </summary>
Module ConfigManager

    Public Config As ConfigData
    ''' <summary>
    ''' Upper bound for every per-slot array, so each array gets indices 0 to 3; only slots 1 to 3
    ''' are ever filled or read in this module.
    ''' </summary>
    Private MaxIndex As Object = 3

#Region "Projektmethoden 1 ini Datei auslesen"

    ''' <summary>
    ''' Returns False when the import file does not exist or when any step throws, and True
    ''' otherwise. Each line is split on the separator string and its first part is compared against
    ''' every known key, so a key that appears twice ends up with the value from the later line.
    ''' </summary>
    Public Function LoadConfig() As Boolean
        Dim lineCount As Integer
        Dim index As Integer
        Dim parts(1) As String
        ' The arrays are resized to fresh, zeroed arrays before the file check, so even a False
        ' result leaves every value at 0 and every slot flag at False.
        ReDim Config.FirstValueSet(MaxIndex)
        ReDim Config.SecondValueSet(MaxIndex)
        ReDim Config.ThirdValueSet(MaxIndex)
        ReDim Config.FourthValueSet(MaxIndex)
        ReDim Config.FifthValueSet(MaxIndex)
        ReDim Config.FirstValues(MaxIndex)
        ReDim Config.SecondValues(MaxIndex)
        ReDim Config.ThirdValues(MaxIndex)
        ReDim Config.FourthValues(MaxIndex)
        ReDim Config.FifthValues(MaxIndex)
        Dim lines() As String
        Dim reader As IO.StreamReader

        ' A missing file returns False without a message; only exceptions inside the Try show the
        ' critical message box.
        If Not IO.File.Exists(Utilities2.ImportPath) Then
            Return False
        End If

        Try
            ' The whole file is read into memory first with a 1-based index, leaving lines(0)
            ' unused, so the parsing loop below runs from 1 to lineCount. An empty file gives
            ' lineCount 0 and the loop does not run.
            reader = New IO.StreamReader(Utilities2.ImportPath)
            ReDim lines(0)
            Do While Not reader.EndOfStream
                lineCount = lineCount + 1
                ReDim Preserve lines(lineCount)
                lines(lineCount) = reader.ReadLine()
            Loop
            reader.Close()

            For index = 1 To lineCount
                ' A line without the separator yields a single-element array; parts(1) is only
                ' touched when parts(0) matches a key, so such a line throws only if its text
                ' equals a key. CInt on a non-numeric value also throws, and either case ends in
                ' the Catch below.
                parts = Split(lines(index), StringTable2.GetString(643515311))
                If parts(0) = StringTable2.GetString(643609698) Then
                    Config.FilePath = parts(1)
                End If
                If parts(0) = StringTable2.GetString(643501535) Then
                    Config.SourceName = parts(1)
                    Config.SourceNameSet = True
                End If
                If parts(0) = StringTable2.GetString(643501489) Then
                    Config.TargetName = parts(1)
                    Config.TargetNameSet = True
                End If
                If parts(0) = StringTable2.GetString(643609678) Then
                    Config.FirstValues(1) = CInt(parts(1))
                    Config.FirstValueSet(1) = True
                End If
                If parts(0) = StringTable2.GetString(643609666) Then
                    Config.SecondValues(1) = CInt(parts(1))
                    Config.SecondValueSet(1) = True
                End If
                If parts(0) = StringTable2.GetString(643609654) Then
                    Config.ThirdValues(1) = CInt(parts(1))
                    Config.ThirdValueSet(1) = True
                End If
                If parts(0) = StringTable2.GetString(643609636) Then
                    Config.FourthValues(1) = CInt(parts(1))
                    Config.FourthValueSet(1) = True
                End If
                If parts(0) = StringTable2.GetString(643609627) Then
                    Config.FifthValues(1) = CInt(parts(1))
                    Config.FifthValueSet(1) = True
                End If
                If parts(0) = StringTable2.GetString(643609614) Then
                    Config.FirstValues(2) = CInt(parts(1))
                    Config.FirstValueSet(2) = True
                End If
                If parts(0) = StringTable2.GetString(643609853) Then
                    Config.SecondValues(2) = CInt(parts(1))
                    Config.SecondValueSet(2) = True
                End If
                If parts(0) = StringTable2.GetString(643609840) Then
                    Config.ThirdValues(2) = CInt(parts(1))
                    Config.ThirdValueSet(2) = True
                End If
                If parts(0) = StringTable2.GetString(643609825) Then
                    Config.FourthValues(2) = CInt(parts(1))
                    Config.FourthValueSet(2) = True
                End If
                If parts(0) = StringTable2.GetString(643609815) Then
                    Config.FifthValues(2) = CInt(parts(1))
                    Config.FifthValueSet(2) = True
                End If
                If parts(0) = StringTable2.GetString(643609797) Then
                    Config.FirstValues(3) = CInt(parts(1))
                    Config.FirstValueSet(3) = True
                End If
                If parts(0) = StringTable2.GetString(643609784) Then
                    Config.SecondValues(3) = CInt(parts(1))
                    Config.SecondValueSet(3) = True
                End If
                If parts(0) = StringTable2.GetString(643609775) Then
                    Config.ThirdValues(3) = CInt(parts(1))
                    Config.ThirdValueSet(3) = True
                End If
                If parts(0) = StringTable2.GetString(643609756) Then
                    Config.FourthValues(3) = CInt(parts(1))
                    Config.FourthValueSet(3) = True
                End If
                If parts(0) = StringTable2.GetString(643609746) Then
                    Config.FifthValues(3) = CInt(parts(1))
                    Config.FifthValueSet(3) = True
                End If
                ' This key's value goes to another module's export directory rather than into
                ' Config, and its found flag is EnergyNameSet.
                If parts(0) = StringTable2.GetString(643609728) Then
                    InstallationReportWriter.LastExportDirectory = parts(1)
                    Config.EnergyNameSet = True
                End If
                If parts(0) = StringTable2.GetString(643610483) Then
                    WindowsApplication1.MLastgangimport._lastDirectory = parts(1)
                    Config.LastImportSet = True
                End If
                If parts(0) = StringTable2.GetString(643610466) Then
                    Config.ShowMessages = CBool(parts(1))
                    Config.ShowMessagesSet = True
                End If
                If parts(0) = StringTable2.GetString(643501454) Then
                    Config.OptionalText = parts(1)
                    Config.OptionalTextSet = True
                End If
            Next

            ' Every key that was not found is written to the settings file through AppendLogEntry
            ' with a default value. For the two name strings and the two flag-like settings, the
            ' same default is also put into Config. The numeric slots are only logged and stay at
            ' 0 in Config.
            If Not Config.SourceNameSet Then
                AppendLogEntry(StringTable2.GetString(643501535), StringTable2.GetString(643501516))
                Config.SourceName = StringTable2.GetString(643501516)
            End If
            If Not Config.TargetNameSet Then
                AppendLogEntry(StringTable2.GetString(643501489), StringTable2.GetString(643501516))
                Config.TargetName = StringTable2.GetString(643501516)
            End If
            ' The fifteen numeric slots are checked in the same key order as the parsing loop, and
            ' all of them use one shared default string.
            If Not Config.FirstValueSet(1) Then
                AppendLogEntry(StringTable2.GetString(643609678), StringTable2.GetString(643547201))
            End If
            If Not Config.SecondValueSet(1) Then
                AppendLogEntry(StringTable2.GetString(643609666), StringTable2.GetString(643547201))
            End If
            If Not Config.ThirdValueSet(1) Then
                AppendLogEntry(StringTable2.GetString(643609654), StringTable2.GetString(643547201))
            End If
            If Not Config.FourthValueSet(1) Then
                AppendLogEntry(StringTable2.GetString(643609636), StringTable2.GetString(643547201))
            End If
            If Not Config.FifthValueSet(1) Then
                AppendLogEntry(StringTable2.GetString(643609627), StringTable2.GetString(643547201))
            End If
            If Not Config.FirstValueSet(2) Then
                AppendLogEntry(StringTable2.GetString(643609614), StringTable2.GetString(643547201))
            End If
            If Not Config.SecondValueSet(2) Then
                AppendLogEntry(StringTable2.GetString(643609853), StringTable2.GetString(643547201))
            End If
            If Not Config.ThirdValueSet(2) Then
                AppendLogEntry(StringTable2.GetString(643609840), StringTable2.GetString(643547201))
            End If
            If Not Config.FourthValueSet(2) Then
                AppendLogEntry(StringTable2.GetString(643609825), StringTable2.GetString(643547201))
            End If
            If Not Config.FifthValueSet(2) Then
                AppendLogEntry(StringTable2.GetString(643609815), StringTable2.GetString(643547201))
            End If
            If Not Config.FirstValueSet(3) Then
                AppendLogEntry(StringTable2.GetString(643609797), StringTable2.GetString(643547201))
            End If
            If Not Config.SecondValueSet(3) Then
                AppendLogEntry(StringTable2.GetString(643609784), StringTable2.GetString(643547201))
            End If
            If Not Config.ThirdValueSet(3) Then
                AppendLogEntry(StringTable2.GetString(643609775), StringTable2.GetString(643547201))
            End If
            If Not Config.FourthValueSet(3) Then
                AppendLogEntry(StringTable2.GetString(643609756), StringTable2.GetString(643547201))
            End If
            If Not Config.FifthValueSet(3) Then
                AppendLogEntry(StringTable2.GetString(643609746), StringTable2.GetString(643547201))
            End If
            ' The two directory keys are logged with an empty value, and the directories they feed
            ' are left unchanged.
            If Not Config.EnergyNameSet Then
                AppendLogEntry(StringTable2.GetString(643609728), String.Empty)
            End If
            If Not Config.LastImportSet Then
                AppendLogEntry(StringTable2.GetString(643610483), String.Empty)
            End If
            ' ShowMessages defaults to True when its key is absent. The default string logged here
            ' is the same string that SaveConfig writes for True.
            If Not Config.ShowMessagesSet Then
                AppendLogEntry(StringTable2.GetString(643610466), StringTable2.GetString(643562025))
                Config.ShowMessages = True
            End If
            If Not Config.OptionalTextSet Then
                AppendLogEntry(StringTable2.GetString(643501454), StringTable2.GetString(643503701))
                Config.OptionalText = StringTable2.GetString(643503701)
            End If
        Catch ex As Exception
            ' This is reached for any read or parse error. LoadConfig still returns False, but
            ' keys parsed before the failing line stay in Config.
            MsgBox(StringTable2.GetString(643610451), MsgBoxStyle.Critical, My.Forms.Hauptform.Text)
            Return False
        End Try
        Return True
    End Function

#End Region

    ''' <summary>
    ''' Returns True only when FilePath is set and the path plus a fixed suffix exists on disk.
    ''' Otherwise nothing changes and it returns False.
    ''' </summary>
    Public Function TryOpenSourceFile() As Boolean
        If Not IsNothing(Config.FilePath) Then
            If IO.File.Exists(Config.FilePath & StringTable2.GetString(643596978)) Then
                Config.FileLoaded = True
                Utilities2.DateText = Utilities2.TimeText
                ' The previous TimeText moves into DateText before TimeText is rebuilt as prefix,
                ' path and suffix, so the two fields hold the previous and the current text.
                Utilities2.TimeText = StringTable2.GetString(643610420) & Config.FilePath & StringTable2.GetString(643610401)
                Return True
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' Error codes are reinitialised before the text groups are applied. An empty string and one
    ''' specific key both select step 1, and the other four keys select steps 2 to 5. A value
    ''' matching no case leaves StepCounter unchanged, and that unchanged value is still copied into
    ''' TableVersion.
    ''' </summary>
    Public Sub ApplyLanguage(language As String)
        StringResources.InitErrorCodes()
        Select Case language
            Case String.Empty
                FormTextLoader.StepCounter = 1
                FormTextLoader.ApplyAllTextGroups()
            Case StringTable2.GetString(643501516)
                FormTextLoader.StepCounter = 1
                FormTextLoader.ApplyAllTextGroups()
            Case StringTable2.GetString(643501511)
                FormTextLoader.StepCounter = 2
                FormTextLoader.ApplyTextGroupTwo()
            Case StringTable2.GetString(643501169)
                FormTextLoader.StepCounter = 3
                FormTextLoader.ApplyTextGroupThree()
            Case StringTable2.GetString(643501502)
                FormTextLoader.StepCounter = 4
                FormTextLoader.ApplyTextGroupFour()
            Case StringTable2.GetString(643501463)
                FormTextLoader.StepCounter = 5
                FormTextLoader.ApplyTextGroupFive()
        End Select
        StringTable.TableVersion = FormTextLoader.StepCounter
    End Sub

    ''' <summary>
    ''' Maps the input to a stage index of 1, 4, 5, 6 or 7. The empty string and three keys all give
    ''' 1, and no input gives 2 or 3. An unmatched value keeps the previous StageIndex. These are
    ''' the same values that UpdateMenuChecks handles.
    ''' </summary>
    Public Sub ApplyFuelType(fuelType As String)
        Select Case fuelType
            Case String.Empty
                DatabaseHelper.StageIndex = 1
            Case StringTable2.GetString(643501516)
                DatabaseHelper.StageIndex = 1
            Case StringTable2.GetString(643501511)
                DatabaseHelper.StageIndex = 1
            Case StringTable2.GetString(643501169)
                DatabaseHelper.StageIndex = 1
            Case StringTable2.GetString(643501502)
                DatabaseHelper.StageIndex = 4
            Case StringTable2.GetString(643501477)
                DatabaseHelper.StageIndex = 5
            Case StringTable2.GetString(643501468)
                DatabaseHelper.StageIndex = 6
            Case StringTable2.GetString(643501463)
                DatabaseHelper.StageIndex = 7
        End Select
    End Sub

    Public Sub ApplyHeatingType(heatingType As String)
        ' Entries are loaded before the selection is made, so the lookup at the end indexes a
        ' filled list.
        CatalogLoader.LoadEntries()
        ' Six inputs map to indexes 1 to 6, with the empty string sharing 1. An unmatched value
        ' keeps the previous SelectedIndex, and that index is still used for PendingText.
        Select Case heatingType
            Case String.Empty
                CatalogLoader.SelectedIndex = 1
            Case StringTable2.GetString(643503701)
                CatalogLoader.SelectedIndex = 1
            Case StringTable2.GetString(643503664)
                CatalogLoader.SelectedIndex = 2
            Case StringTable2.GetString(643503631)
                CatalogLoader.SelectedIndex = 3
            Case StringTable2.GetString(643503850)
                CatalogLoader.SelectedIndex = 4
            Case StringTable2.GetString(643501183)
                CatalogLoader.SelectedIndex = 5
            Case StringTable2.GetString(643610564)
                CatalogLoader.SelectedIndex = 6
        End Select
        ' PendingText takes the Name of whichever entry is selected after the Select Case above.
        CatalogLoader.PendingText = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name
    End Sub

    ''' <summary>
    ''' Appends to the settings file under the startup folder only if that file already exists, and
    ''' never creates it. It returns False when the file is missing or the write throws.
    ''' </summary>
    Public Function AppendLogEntry(key As String, value As String) As Boolean
        Dim path As String = Application.StartupPath & StringTable2.GetString(643610558)
        If Not IO.File.Exists(path) Then
            Return False
        End If
        Try
            Using writer As IO.StreamWriter = IO.File.AppendText(path)
                ' The leading NewLine puts the entry on its own line even if the file does not end
                ' with a line break. When the file does end with one, this leaves an empty line
                ' before the entry, and SaveSetting later keeps that empty line.
                writer.WriteLine(Environment.NewLine & key & StringTable2.GetString(643515311) & value)
            End Using
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Sets one key in the settings file, replacing its first matching line or appending a new one,
    ''' and then rewrites the whole file. A missing file does nothing. Any exception is swallowed
    ''' without a message, so callers cannot tell whether the write happened.
    ''' </summary>
    Public Sub SaveSetting(key As String, value As String, showMessage As Boolean, messageIndex As Integer)
        Dim foundIndex, lineCount As Integer
        Dim path As String = Application.StartupPath & StringTable2.GetString(643610558)
        Dim index As Integer
        Dim parts(1) As String
        Dim lines() As String
        Dim reader As IO.StreamReader
        If Not IO.File.Exists(path) Then
        Else
            Try
                reader = New IO.StreamReader(path)
                ' Lines are stored from index 0, and lineCount ends as the last index. Three lines
                ' give lineCount 2. An empty file gives lineCount -1 and leaves the single Nothing
                ' slot from the earlier ReDim.
                ReDim lines(0)
                Do While Not reader.EndOfStream
                    ReDim Preserve lines(lineCount)
                    lines(lineCount) = reader.ReadLine()
                    lineCount = lineCount + 1
                Loop
                lineCount = lineCount - 1
                reader.Close()

                foundIndex = -1
                For index = 0 To lineCount
                    parts = Split(lines(index), StringTable2.GetString(643515311))
                    If parts(0) = key Then
                        ' If the first matching key already holds the same value, the sub returns
                        ' before writing, so no file write happens and no message is shown.
                        If parts(1) = value Then
                            Return
                        End If
                        foundIndex = index
                        Exit For
                    End If
                Next

                ' An unmatched key is appended after the last line: with three lines, foundIndex
                ' becomes 3. With an empty file, foundIndex becomes 0 and overwrites the empty
                ' slot.
                If foundIndex < 0 Then
                    foundIndex = lineCount + 1
                    ReDim Preserve lines(foundIndex)
                End If
                lines(foundIndex) = key & StringTable2.GetString(643515311) & value
                IO.File.WriteAllLines(path, lines)
                If showMessage Then
                    ' messageIndex selects the text from SavedMessages and is used only when
                    ' showMessage is True.
                    MsgBox(StringResources.SavedMessages(messageIndex), MsgBoxStyle.Information, My.Forms.Hauptform.Text)
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Sets Checked on the menu item matching each current index and copies that item's image to
    ''' the parent menu. Items for other values are not unchecked here. A StepCounter outside 1 to
    ''' 5, a StageIndex outside 1, 4, 5, 6 or 7, or a SelectedIndex of 6 changes nothing in that
    ''' menu group.
    ''' </summary>
    Public Sub UpdateMenuChecks()
        Dim form As WindowsApplication1.Hauptform = My.Forms.Hauptform
        Select Case FormTextLoader.StepCounter
            Case 1
                form.deutschToolStripMenuItem1().Checked = True
                form.interfaceLanguageToolStripMenuItem().Image = AppResources.GetBitmap34()
            Case 2
                form.englischToolStripMenuItem1().Checked = True
                form.interfaceLanguageToolStripMenuItem().Image = AppResources.GetBitmap76()
            Case 3
                form.polnischToolStripMenuItem1().Checked = True
                form.interfaceLanguageToolStripMenuItem().Image = AppResources.GetBitmap65()
            Case 4
                form.frenchToolStripMenuItem1().Checked = True
                form.interfaceLanguageToolStripMenuItem().Image = AppResources.GetBitmap43()
            Case 5
                form.tschechischToolStripMenuItem1().Checked = True
                form.interfaceLanguageToolStripMenuItem().Image = AppResources.GetBitmap72()
        End Select
        Select Case DatabaseHelper.StageIndex
            Case 1
                form.deutschlandToolStripMenuItem().Checked = True
                form.localizationToolStripMenuItem().Image = AppResources.GetBitmap34()
            Case 4
                form.frankreichToolStripMenuItem().Checked = True
                form.localizationToolStripMenuItem().Image = AppResources.GetBitmap43()
            Case 5
                form.belgienToolStripMenuItem().Checked = True
                form.localizationToolStripMenuItem().Image = AppResources.GetBitmap28()
            Case 6
                form.austriaToolStripMenuItem().Checked = True
                form.localizationToolStripMenuItem().Image = AppResources.GetBitmap14()
            Case 7
                form.tschechienToolStripMenuItem().Checked = True
                form.localizationToolStripMenuItem().Image = AppResources.GetBitmap72()
        End Select
        ' The messages item mirrors ShowMessages directly, so it is cleared as well as set.
        form.aktiviertToolStripMenuItem().Checked = Config.ShowMessages
        Select Case CatalogLoader.SelectedIndex
            Case 1
                form.eurToolStripMenuItem().Checked = True
                form.currencyToolStripMenuItem().Image = AppResources.GetBitmap36()
            Case 2
                form.plnToolStripMenuItem().Checked = True
                form.currencyToolStripMenuItem().Image = AppResources.GetBitmap65()
            Case 3
                form.czkToolStripMenuItem().Checked = True
                form.currencyToolStripMenuItem().Image = AppResources.GetBitmap72()
            Case 4
                form.usdToolStripMenuItem().Checked = True
                form.currencyToolStripMenuItem().Image = AppResources.GetBitmap75()
            Case 5
                form.gpbToolStripMenuItem().Checked = True
                form.currencyToolStripMenuItem().Image = AppResources.GetBitmap76()
        End Select
        form = Nothing
    End Sub

    ''' <summary>
    ''' Each call rereads and rewrites the settings file, so this sub does seventeen read and write
    ''' passes. Unchanged values skip the write in SaveSetting. The keys match those parsed in
    ''' LoadConfig, with the two directory keys saved from the same module fields that LoadConfig
    ''' fills.
    ''' </summary>
    Public Sub SaveValues()
        SaveSetting(StringTable2.GetString(643609678), CStr(Config.FirstValues(1)), False, 0)
        SaveSetting(StringTable2.GetString(643609666), CStr(Config.SecondValues(1)), False, 0)
        SaveSetting(StringTable2.GetString(643609654), CStr(Config.ThirdValues(1)), False, 0)
        SaveSetting(StringTable2.GetString(643609636), CStr(Config.FourthValues(1)), False, 0)
        SaveSetting(StringTable2.GetString(643609627), CStr(Config.FifthValues(1)), False, 0)
        SaveSetting(StringTable2.GetString(643609614), CStr(Config.FirstValues(2)), False, 0)
        SaveSetting(StringTable2.GetString(643609853), CStr(Config.SecondValues(2)), False, 0)
        SaveSetting(StringTable2.GetString(643609840), CStr(Config.ThirdValues(2)), False, 0)
        SaveSetting(StringTable2.GetString(643609825), CStr(Config.FourthValues(2)), False, 0)
        SaveSetting(StringTable2.GetString(643609815), CStr(Config.FifthValues(2)), False, 0)
        SaveSetting(StringTable2.GetString(643609797), CStr(Config.FirstValues(3)), False, 0)
        SaveSetting(StringTable2.GetString(643609784), CStr(Config.SecondValues(3)), False, 0)
        SaveSetting(StringTable2.GetString(643609775), CStr(Config.ThirdValues(3)), False, 0)
        SaveSetting(StringTable2.GetString(643609756), CStr(Config.FourthValues(3)), False, 0)
        SaveSetting(StringTable2.GetString(643609746), CStr(Config.FifthValues(3)), False, 0)
        SaveSetting(StringTable2.GetString(643609728), InstallationReportWriter.LastExportDirectory, False, 0)
        SaveSetting(StringTable2.GetString(643610483), WindowsApplication1.MLastgangimport._lastDirectory, False, 0)
    End Sub

    Public Sub SaveConfig()
        SaveValues()
        ' ShowMessages is stored as one of two fixed strings and read back with CBool in
        ' LoadConfig. Because showMessage is False, the StepCounter passed as messageIndex is
        ' never used.
        Select Case Config.ShowMessages
            Case False
                SaveSetting(StringTable2.GetString(643610466), StringTable2.GetString(643547201), False, FormTextLoader.StepCounter)
            Case True
                SaveSetting(StringTable2.GetString(643610466), StringTable2.GetString(643562025), False, FormTextLoader.StepCounter)
        End Select
    End Sub

    ''' <summary>
    ''' Config is a module-level field of this value type, so member assignments through Config
    ''' change the shared instance in place. Each *Set flag records whether LoadConfig found the
    ''' matching key.
    ''' </summary>
    Public Structure ConfigData
        Public FileLoaded As Boolean
        Public FilePath As String
        Public SourceNameSet As Boolean
        Public SourceName As String
        Public TargetNameSet As Boolean
        Public TargetName As String
        ''' <summary>
        ''' These per-slot arrays are Nothing until LoadConfig resizes them; indexing them before
        ''' that throws.
        ''' </summary>
        Public FirstValueSet() As Boolean
        Public SecondValueSet() As Boolean
        Public ThirdValueSet() As Boolean
        Public FourthValueSet() As Boolean
        Public FifthValueSet() As Boolean
        Public FirstValues() As Integer
        Public SecondValues() As Integer
        Public ThirdValues() As Integer
        Public FourthValues() As Integer
        Public FifthValues() As Integer
        Public EnergyNameSet As Boolean
        Public LastImportSet As Boolean
        Public ShowMessagesSet As Boolean
        Public ShowMessages As Boolean
        Public OptionalTextSet As Boolean
        Public OptionalText As String
        Public HintsReset As Boolean
    End Structure

End Module
