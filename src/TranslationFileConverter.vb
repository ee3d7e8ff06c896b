''' <summary>
''' Turns one text file into two output files: table-driven line prefixes pick out named entries and
''' source segments. Continuation lines are joined, and each entry's numbered parts are filled from
''' assignment-style lines. Empty parts are filled from part 1 by sending each delimited piece
''' through ExtractTranslation, which builds a URL, reads a reply with FetchResponse and cuts the
''' text out between two markers. The first output groups entry names by the segment their name
''' derives from, then lists the segments and writes every part under its segment. The second output
''' keeps the remaining lines that pass a prefix filter.
''' </summary>
Module TranslationFileConverter

    ''' <summary>
    ''' Late-binds every call by name, so the object's class and members come only from table
    ''' strings; the url is passed as the second argument of the first call, followed by False.
    ''' </summary>
    Private Function FetchResponse(ByRef url As String) As String
        ' Any failing step is skipped silently, so when the create, call or read fails the
        ' function can return Nothing instead of raising, and the caller then parses that.
        On Error Resume Next
        Dim request As Object
        request = CreateObject(StringTable2.chy(643498296))
        CallByName(request, StringTable2.chy(643498272), CallType.Method, StringTable2.chy(643498261), url, False)
        CallByName(request, StringTable2.chy(643498255), CallType.Method)
        ' The result is a property read converted with CStr; it is the raw text that
        ' ExtractTranslation cuts apart.
        FetchResponse = CStr(CallByName(request, StringTable2.chy(643498240), CallType.Get))
        request = Nothing
    End Function

    ''' <summary>
    ''' The language number selects which code goes into the URL; ConvertTranslationFile passes its
    ''' part number 2 to 5 here.
    ''' </summary>
    Public Function ExtractTranslation(ByVal text As String, ByVal language As Integer) As String
        Dim position, startPos, length As Integer
        Dim languageCode As String = String.Empty
        Dim url As String

        ' Only 2, 3, 4 and 5 set a code; any other number, including part 1, leaves it empty.
        Select Case language
            Case 2
                languageCode = StringTable2.chy(643498477)
            Case 3
                languageCode = StringTable2.chy(643501169)
            Case 4
                languageCode = StringTable2.chy(643501502)
            Case 5
                languageCode = StringTable2.chy(643498465)
        End Select

        ' The input text is percent-escaped with EscapeDataString before being placed between the
        ' fixed URL pieces, so spaces and separators survive inside the query.
        url = StringTable2.chy(643498456) & System.Uri.EscapeDataString(text) & StringTable2.chy(643498096) & languageCode & StringTable2.chy(643498079)
        text = FetchResponse(url)

        ' Cut step one drops everything up to the first start marker plus one more character: with
        ' reply "abXYcd" and marker "XY", position is 3, startPos 5, and Right keeps 6 - 5 = 1
        ' character, "d".
        position = InStr(1, text, StringTable2.chy(643498053))
        startPos = position + Len(StringTable2.chy(643498053))
        text = Right(text, Len(text) - startPos)

        ' Cut step two keeps only what precedes the first end marker in the already shortened
        ' text, so the end marker must appear after the start marker.
        position = InStr(1, text, StringTable2.chy(643498043))
        length = position - 1
        text = Left(text, length)

        ' The replacement string is also the two-character pair stripped just below and tested
        ' again by ConvertTranslationFile.
        text = Replace(text, StringTable2.chy(643498028), StringTable2.chy(643498023))

        ' Each end is compared as a two-character slice, so only a pair of exactly that length is
        ' removed, once per end.
        If Left(text, 2) = StringTable2.chy(643498023) Then text = Right(text, text.Length - 2)
        If Right(text, 2) = StringTable2.chy(643498023) Then text = Left(text, text.Length - 2)

        ExtractTranslation = text
    End Function

    ''' <summary>
    ''' Passes over lines(1..lineCount) run in a fixed order: find entries and segments, join
    ''' continuations, read parts, map entries to segments, fill parts, then write. Index 0 of every
    ''' array is left unused.
    ''' </summary>
    Public Sub ConvertTranslationFile()
        Dim outCount As Integer
        Dim segmentCount As Long
        Dim entryCount As Long
        Dim outIndex As Integer
        Dim lineCount As Integer
        Dim codeLines(0) As String
        Dim codePath As String
        Dim otherPath As String
        Dim otherLines(0) As String
        Dim folder As String
        Dim lines(0) As String
        Dim reader As System.IO.StreamReader
        Dim openPos, closePos, partIndex, part As Integer
        Dim segments(0) As Segment
        Dim segmentIndex As Long
        Dim sourceName As String
        Dim fields() As String
        Dim key As String
        Dim entries(0) As Entry
        Dim entryIndex As Long
        Dim i As Long

        folder = StringTable2.chy(643499320)
        ' The input path is a prefix, the folder name and a suffix; the same folder name is reused
        ' for both output paths.
        reader = New System.IO.StreamReader(StringTable2.chy(643498205) & folder & StringTable2.chy(643498192))

        ReDim lines(0)
        lineCount = 0

        ' Each line grows the array by one and is stored 1-based, so lineCount equals the highest
        ' index used.
        Do While Not reader.EndOfStream
            lineCount = lineCount + 1
            ReDim Preserve lines(lineCount)
            lines(lineCount) = reader.ReadLine()
        Loop
        reader.Close()

        For i = 1 To lineCount
            lines(i) = Trim(lines(i))
            ' An entry is any line whose first six characters, lowercased, equal the table string;
            ' these are found before continuation lines are joined.
            If LCase(Left(lines(i), 6)) = StringTable2.chy(643499301) Then
                entryCount = entryCount + 1
                ReDim Preserve entries(entryCount)
                With entries(entryCount)
                    .Text = lines(i)
                    .Text = Replace(.Text, StringTable2.chy(643499288), "")
                    .Text = Replace(.Text, StringTable2.chy(643499279), "")
                    .Text = Replace(.Text, StringTable2.chy(643499519), "")
                    .Text = Trim(.Text)
                    ' Parts is sized 0 to 5; slots 1 to 5 hold the part values and slot 0 is never
                    ' filled.
                    ReDim .Parts(5)
                End With
            End If
        Next

        For i = 1 To lineCount
            lines(i) = Trim(lines(i))
            ' A segment line must match a four-character prefix and must not be the exact closing
            ' line that the writer emits later.
            If LCase(Left(lines(i), 4)) = StringTable2.chy(643499492) And Not lines(i) = StringTable2.chy(643499481) Then
                segmentCount = segmentCount + 1
                ReDim Preserve segments(segmentCount)
                segments(segmentCount).Source = lines(i)
                segments(segmentCount).Source = Replace(segments(segmentCount).Source, StringTable2.chy(643499429), "")
                segments(segmentCount).Source = Replace(segments(segmentCount).Source, StringTable2.chy(643498151), "")
                segments(segmentCount).Source = Trim(segments(segmentCount).Source)
                ' Translated stores, as text, how often the separator that later splits entry
                ' names occurs in the source.
                segments(segmentCount).Translated = CStr(CountOccurrences(segments(segmentCount).Source, StringTable2.chy(643498142)))
            End If
        Next

        ' Walking backward lets a chain of continuations collapse into its first line: line n
        ' joins n-1, then that joined line joins n-2, and each absorbed line becomes empty.
        For i = lineCount To 2 Step -1
            ' A two-character ending is removed and replaced with the joining string; a
            ' one-character ending is kept and the next line is appended directly.
            If Right(lines(i - 1), 2) = StringTable2.chy(643498134) Then
                lines(i - 1) = Left(lines(i - 1), Len(lines(i - 1)) - 2) & StringTable2.chy(643529776) & lines(i)
                lines(i) = ""
            End If
            If Right(lines(i - 1), 1) = StringTable2.chy(643498121) Then
                lines(i - 1) &= lines(i)
                lines(i) = ""
            End If
        Next

        For entryIndex = 1 To entryCount
            With entries(entryIndex)
                For i = 1 To lineCount
                    ' Only lines containing this table string are treated as part assignments; all
                    ' others are candidate output lines.
                    If InStr(lines(i), StringTable2.chy(643515311)) > 0 Then
                        openPos = InStr(lines(i), StringTable2.chy(643499403))
                        closePos = InStr(lines(i), StringTable2.chy(643498663))
                        If openPos > 0 Then
                            key = Left(lines(i), openPos - 1)
                        Else
                            key = ""
                        End If
                        ' The key is the text before the first opening character and must equal
                        ' the entry's cleaned Text exactly.
                        If key = .Text Then
                            ' The part number lies between the opening and closing characters:
                            ' with openPos 4 and closePos 6, Left keeps 5 characters and Right
                            ' keeps the last 5 - 4 = 1, position 5. CInt then needs a number from
                            ' 0 to 5 to fit Parts.
                            key = Left(lines(i), closePos - 1)
                            key = Right(key, key.Length - openPos)
                            partIndex = CInt(key)
                            ' The value is the text after the first separator, trimmed, with its
                            ' last character dropped and then wrapped in quote strings on both
                            ' sides.
                            fields = Split(lines(i), StringTable2.chy(643499395))
                            fields(1) = Trim(fields(1))
                            .Parts(partIndex) = Left(fields(1), fields(1).Length - 1)
                            .Parts(partIndex) = StringTable2.chy(643498754) & .Parts(partIndex) & StringTable2.chy(643498754)
                        End If
                    ElseIf entryIndex = 1 Then
                        ' Gathering only during the first entry's scan collects each qualifying
                        ' line once; blank lines and lines with three listed prefixes are
                        ' excluded.
                        If Not lines(i) = "" And Not Left(Trim(lines(i)), 3) = StringTable2.chy(643498849) And Not Left(Trim(lines(i)), 3) = StringTable2.chy(643498968) And Not Left(Trim(lines(i)), 4) = StringTable2.chy(643498962) And Not Left(Trim(lines(i)), 1) = StringTable2.chy(643501819) Then
                            outCount = outCount + 1
                            ReDim Preserve otherLines(outCount)
                            otherLines(outCount) = lines(i)
                        End If
                    End If
                Next
            End With
        Next

        ' With no entries the scan above never runs, so the same filter is applied here on its
        ' own.
        If entryCount = 0 Then
            For i = 1 To lineCount
                If InStr(lines(i), StringTable2.chy(643515311)) = 0 And Not lines(i) = "" And Not Left(Trim(lines(i)), 3) = StringTable2.chy(643498849) And Not Left(Trim(lines(i)), 3) = StringTable2.chy(643498968) And Not Left(Trim(lines(i)), 4) = StringTable2.chy(643498962) And Not Left(Trim(lines(i)), 1) = StringTable2.chy(643501819) Then
                    outCount = outCount + 1
                    ReDim Preserve otherLines(outCount)
                    otherLines(outCount) = lines(i)
                End If
            Next
        End If

        For entryIndex = 1 To entryCount
            With entries(entryIndex)
                ' The segment name is the entry text from the second separator field onward, up to
                ' the first numeric field: fields p, a, b, 7 give "a", then the separator, then
                ' "b".
                fields = Split(.Text, StringTable2.chy(643498142))
                sourceName = fields(1)
                For i = 2 To UBound(fields)
                    If Not IsNumeric(fields(i)) Then
                        sourceName = sourceName & StringTable2.chy(643498142) & fields(i)
                    Else
                        Exit For
                    End If
                Next
                ' The first segment with an equal Source wins; with no match, Index stays 0, and
                ' the writer never emits the entry because it loops over segments from 1.
                For segmentIndex = 1 To segmentCount
                    If sourceName = segments(segmentIndex).Source Then
                        .Index = CInt(segmentIndex)
                        Exit For
                    End If
                Next
            End With
        Next

        For entryIndex = 1 To entryCount
            With entries(entryIndex)
                For part = 1 To 5
                    ' Part 1 is the source: a missing part 1 raises a message box on each of the
                    ' five passes, and splitting an empty part 1 rebuilds it empty.
                    If Not .Flagged Then
                        If .Parts(1) = "" Then MsgBox(StringTable2.chy(643498951) & .Text)
                        ' A part is rebuilt when it is empty or equals the bare pair; the pair is
                        ' cleared first so that appending starts from nothing.
                        If .Parts(part) = "" Or .Parts(part) = StringTable2.chy(643498023) Then
                            If .Parts(part) = StringTable2.chy(643498023) Then .Parts(part) = ""
                            ' Part 1 is split on the same one-character continuation ending.
                            ' Pieces wrapped in quote strings are translated; other pieces are
                            ' copied as they are, with the separator string placed between pieces.
                            fields = Split(.Parts(1), StringTable2.chy(643498121))
                            For i = 0 To UBound(fields)
                                fields(i) = Trim(fields(i))
                                If Left(fields(i), 1) = StringTable2.chy(643498754) And Right(fields(i), 1) = StringTable2.chy(643498754) Then
                                    If i > 0 Then .Parts(part) &= StringTable2.chy(643498895)
                                    .Parts(part) &= StringTable2.chy(643498754)
                                    ' One quote string is removed from each end unless that end is
                                    ' the two-character pair.
                                    If Left(fields(i), 1) = StringTable2.chy(643498754) And Not Left(fields(i), 2) = StringTable2.chy(643498023) Then fields(i) = Right(fields(i), fields(i).Length - 1)
                                    If Right(fields(i), 1) = StringTable2.chy(643498754) And Not Right(fields(i), 2) = StringTable2.chy(643498023) Then fields(i) = Left(fields(i), fields(i).Length - 1)
                                    .Parts(part) &= ExtractTranslation(fields(i), part)
                                    .Parts(part) &= StringTable2.chy(643498754)
                                Else
                                    If i > 0 Then .Parts(part) &= StringTable2.chy(643498895)
                                    .Parts(part) &= fields(i)
                                End If
                            Next
                        End If
                    End If
                Next
            End With
        Next

        ' Output slots 1 and 3 get fixed header lines; slots 0, 2 and 4 stay unset and are written
        ' as blank lines.
        outIndex = 4
        ReDim Preserve codeLines(outIndex)
        codeLines(1) = StringTable2.chy(643498881)
        codeLines(3) = StringTable2.chy(643499127)

        ' The first section lists entry names wrapped in fixed text, grouped by segment in segment
        ' order, with a blank line after each group.
        For segmentIndex = 1 To segmentCount
            For entryIndex = 1 To entryCount
                If entries(entryIndex).Index = segmentIndex Then
                    outIndex = outIndex + 1
                    ReDim Preserve codeLines(outIndex)
                    codeLines(outIndex) = StringTable2.chy(643499097) & entries(entryIndex).Text & StringTable2.chy(643499087)
                End If
            Next
            outIndex = outIndex + 1
            ReDim Preserve codeLines(outIndex)
        Next

        outIndex = outIndex + 1
        ReDim Preserve codeLines(outIndex)
        codeLines(outIndex) = StringTable2.chy(643499054)

        ' Segment sources are written back wrapped in the same two strings that were stripped when
        ' they were read.
        For segmentIndex = 1 To segmentCount
            outIndex = outIndex + 1
            ReDim Preserve codeLines(outIndex)
            codeLines(outIndex) = StringTable2.chy(643499429) & segments(segmentIndex).Source & StringTable2.chy(643498151)
        Next

        outIndex = outIndex + 1
        ReDim Preserve codeLines(outIndex)
        outIndex = outIndex + 1
        ReDim Preserve codeLines(outIndex)
        codeLines(outIndex) = StringTable2.chy(643499481)
        outIndex = outIndex + 1
        ReDim Preserve codeLines(outIndex)
        codeLines(outIndex) = StringTable2.chy(643498698)
        outIndex = outIndex + 1
        ReDim Preserve codeLines(outIndex)

        ' Each segment gets an opening line, its mapped entries and a closing line. An unflagged
        ' entry yields five lines built from Text, the opening character, the part number, the
        ' assignment string and the part value; a flagged entry yields part 1 alone.
        For segmentIndex = 1 To segmentCount
            outIndex = outIndex + 1
            ReDim Preserve codeLines(outIndex)
            codeLines(outIndex) = StringTable2.chy(643499020) & segments(segmentIndex).Source & StringTable2.chy(643498151)
            outIndex = outIndex + 1
            ReDim Preserve codeLines(outIndex)

            For entryIndex = 1 To entryCount
                With entries(entryIndex)
                    If entries(entryIndex).Index = segmentIndex Then
                        Select Case .Flagged
                            Case False
                                For part = 1 To 5
                                    outIndex = outIndex + 1
                                    ReDim Preserve codeLines(outIndex)
                                    codeLines(outIndex) = .Text & StringTable2.chy(643499403) & part & StringTable2.chy(643499251) & .Parts(part)
                                Next
                            Case True
                                outIndex = outIndex + 1
                                ReDim Preserve codeLines(outIndex)
                                codeLines(outIndex) = .Parts(1)
                        End Select
                        outIndex = outIndex + 1
                        ReDim Preserve codeLines(outIndex)
                    End If
                End With
            Next

            outIndex = outIndex + 1
            ReDim Preserve codeLines(outIndex)
            codeLines(outIndex) = StringTable2.chy(643498698)
            outIndex = outIndex + 1
            ReDim Preserve codeLines(outIndex)
        Next

        outIndex = outIndex + 1
        ReDim Preserve codeLines(outIndex)
        codeLines(outIndex) = StringTable2.chy(643498631)

        codePath = StringTable2.chy(643499382) & folder & StringTable2.chy(643499357)
        ' Both outputs share the folder and the suffix but use different prefixes; the second file
        ' also starts with the unset slot 0 as a blank line.
        System.IO.File.WriteAllLines(codePath, codeLines)

        otherPath = StringTable2.chy(643499350) & folder & StringTable2.chy(643499357)
        System.IO.File.WriteAllLines(otherPath, otherLines)
    End Sub

    ''' <summary>
    ''' Compares each character with the string argument, so only a one-character argument can
    ''' match; empty text returns 0.
    ''' </summary>
    Public Function CountOccurrences(ByVal text As String, ByVal character As String) As Integer
        Dim count As Integer
        Dim c As Char
        For Each c In text
            If c = character Then
                count = count + 1
            End If
        Next
        CountOccurrences = count
    End Function

    ''' <summary>
    ''' Source is a segment line with its surrounding strings removed; Translated holds a separator
    ''' count as text.
    ''' </summary>
    Private Structure Segment
        Public Source As String
        Public Translated As String
    End Structure

    ''' <summary>
    ''' Text is the cleaned entry line and also the key matched against part assignments. Index is
    ''' the 1-based matching segment, or 0 when none matched.
    ''' </summary>
    Private Structure Entry
        Public Text As String
        Public Parts() As String
        Public Index As Integer
        Public Flagged As Boolean
    End Structure

End Module
