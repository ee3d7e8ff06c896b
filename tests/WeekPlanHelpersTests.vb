Public Class WeekPlanHelpersTests

    <Fact>
    Public Sub EditingAPlanKeepsItsFieldsAndVacationWeight()
        Dim plan As New Scheduler.Profile With {
            .Code = "Jan", .Count = 2100, .Rate = 0.8, .Category = 2, .Kind = 3, .Percent = 0.5, .IsActive = True,
            .Factors = {0, 0.2, 0.2, 0.2, 0.2, 0.1, 0.05, 0.05}, .MonthMask = New Boolean(12) {}, .DayMask = New Boolean(7) {}}
        plan.MonthMask(1) = True
        StringResources.InitErrorCodes()
        ' The kWh labels start with a hidden-string text; the job parses them as numbers.
        Dim form = ApplicationHost.GetForms().FLastgangGeneratorWochen
        For i = 1 To 7
            form.Controls.Find("Label3" & Format(i, "00"), True)(0).Text = "0"
        Next
        Scheduler._session.ProfileCount = 1
        ' What OK stores replaces the session's entry.
        Scheduler._session.Regions = {Nothing, New Scheduler.Profile With {.MonthMask = New Boolean(12) {}}}
        ' The generator's status waits, as while its form is filled.
        Scheduler._updatingUi = False

        ' The plan opens in its form, and OK stores it.
        ModalAnswerer.WhileShown(form, Sub() WeekPlanHelpers.ShowPlanEditor(plan, 1, True), Sub()
                                                                                             Assert.Equal(200, form.TrackBar1.Value)
                                                                                             Assert.Equal(80, form.TrackBar8.Value)
                                                                                             Assert.Equal(50, form.TrackBar9.Value)
                                                                                             Click(form.Button1)
                                                                                         End Sub)

        With Scheduler._session
            Assert.Equal(1, .ProfileCount)
            Assert.Equal(0.5, .Regions(1).Percent)
            Assert.Equal(0.8, .Regions(1).Rate)
            Assert.Equal(0.2, .Regions(1).Factors(1), 3)
            Assert.True(.Regions(1).MonthMask(1))
            Assert.False(.Regions(1).MonthMask(2))
        End With
    End Sub

End Class
