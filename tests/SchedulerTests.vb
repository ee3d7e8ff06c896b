Public Class SchedulerTests

    <Fact>
    Public Sub OneSavedSetIsEnough()
        ' The set as the hidden count and list queries would leave it; the queries themselves stop.
        Utilities2.TimeText = TestSupport.NewDatabase()
        Scheduler._savedSettingsCount = 1
        ReDim Scheduler._savedSettings(1)
        Scheduler._savedSettings(1).LastModified = New Date(2024, 5, 1)

        Dim ex = Xunit.Record.Exception(Sub() ModalAnswerer.Run(Sub() Scheduler.LoadSettingsList()))

        Assert.Null(ex)
    End Sub

    <Fact>
    Public Sub FailedSaveKeepsThePendingChanges()
        ' The save stops at its hidden SQL; it must not then report the plan as saved.
        Utilities2.TimeText = TestSupport.NewDatabase()
        Scheduler._pendingChanges = True

        ModalAnswerer.Run(Sub() Scheduler.SaveSchedule(False, True))

        Assert.True(Scheduler._pendingChanges)
    End Sub

End Class
