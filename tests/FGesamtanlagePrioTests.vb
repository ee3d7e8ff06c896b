Public Class FGesamtanlagePrioTests

    ' Several entries selected in the main window's list open the priority dialog FGesamtanlagePrio
    ' with them in list order; up and down move the selected entry, which stays selected. Its
    ' write button reads the entries with hidden SQL: the first read fails and shows its error, and
    ' the routine stops there; no combined entry is written from empty data, the list is not
    ' switched to its second mode and no combined entry is reported.
    <Fact>
    Public Sub EntriesAreReorderedAndTheStoreStopsAtItsHiddenSql()
        PlantDialogWorld.SetUp()
        Utilities2.TimeText = TestSupport.NewDatabase()
        ReDim PlantRecordStore.Records(3)
        For i = 1 To 3
            PlantRecordStore.Records(i).EntryId = 10 + i
            PlantRecordStore.Records(i).Name = "Plant " & i
            PlantRecordStore.Records(i).TypeIndex = 2
        Next
        PlantRecordStore.RefreshListView()
        Dim main = ApplicationHost.GetForms().Hauptform
        Assert.NotEqual(IntPtr.Zero, main.DetailListView.Handle)
        For Each item As ListViewItem In main.DetailListView.Items
            item.Selected = True
        Next
        Dim dialog = ApplicationHost.GetForms().FGesamtanlagePrio
        Dim order = Function() dialog.ListView1.Items.Cast(Of ListViewItem).Select(Function(item) item.SubItems(1).Text & "/" & item.SubItems(9).Text)

        Dim shown As Integer
        Using answerer As New ModalAnswerer
            ModalAnswerer.WhileShown(dialog, Sub() TestSupport.Click(main.Button20),
                Sub()
                    Assert.Equal({"Plant 1/11", "Plant 2/12", "Plant 3/13"}, order())
                    Assert.False(dialog.Button4.Enabled)
                    dialog.ListView1.Items(2).Selected = True
                    Assert.False(dialog.Button5.Enabled)
                    dialog.Button4.PerformClick()
                    Assert.Equal({"Plant 1/11", "Plant 3/13", "Plant 2/12"}, order())
                    Assert.True(dialog.ListView1.Items(1).Selected)
                    dialog.ListView1.Items(0).Selected = True
                    dialog.Button5.PerformClick()
                    Assert.Equal({"Plant 3/13", "Plant 1/11", "Plant 2/12"}, order())
                    Assert.True(dialog.ListView1.Items(1).Selected)
                    dialog.Button1.PerformClick()
                End Sub)
            shown = answerer.Count
        End Using
        Assert.Equal(1, shown)
        Assert.Equal(-1, main.EntryComboBox.SelectedIndex)
    End Sub

End Class
