Public Class GeneratorPanelTests

    <Fact>
    Public Sub AddedGroupsFillOnlyTheCellsNoSavedGroupCovers()
        ' One saved rule group, as Scheduler loads it: Monday to Friday in every month.
        Dim weekdays As New Scheduler.RuleGroup With {.Name = "Werktag", .Flags = New Boolean(7) {}, .MonthFlags = New Boolean(12) {}, .Values = New Double(24) {}}
        For d = 1 To 5 : weekdays.Flags(d) = True : Next
        For m = 1 To 12 : weekdays.MonthFlags(m) = True : Next
        Scheduler._session.RuleGroupCount = 1
        Scheduler._session.Groups = {Nothing, weekdays}

        ' The job stops when it names the added groups: with empty texts the hidden separator
        ' text matches the empty day list and Left gets a length of -1.
        Assert.Throws(Of ArgumentException)(Sub() GeneratorPanel.GenerateCombinations())

        With Scheduler._session
            Assert.True(.ReservedCounter > 0)
            For g = 1 To .ReservedCounter
                For d = 1 To 5
                    Assert.False(.RuleGroups(g).Flags(d))
                Next
            Next
            Assert.True(Enumerable.Range(1, .ReservedCounter).Any(Function(g) .RuleGroups(g).Flags(6)))
        End With
    End Sub

End Class
