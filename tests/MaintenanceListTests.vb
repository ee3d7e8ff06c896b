' The maintenance entries of a heat pump (the hour list): its edit dialog and the OK button.
Public Class MaintenanceListTests

    ' OK on an existing entry with a cost that is not a number shows the message and keeps the
    ' dialog open for correction; the list is not refilled as if the entry were saved.
    <Fact>
    Public Sub EditedEntryWithBadCostKeepsTheDialogOpen()
        StringTable.LoadTextTables()
        StringResources.InitErrorCodes()
        FormTextLoader.StepCounter = 1
        CatalogLoader.Entries = {New CatalogLoader.CatalogEntry With {.Name = "€"}}
        CatalogLoader.SelectedIndex = 0
        Dim items(1) As CALDEFEN_Anlagen.wartunggeneraldetailtyp
        items(1).bezeichnung = "Inspektion" : items(1).Kind = 2 : items(1).stunden = 4000
        items(1).ausfalldauer = 8 : items(1).kosten = {250} : items(1).aktiviert = True
        Dim list As New ListView
        MaintenanceListModule.BindHourList(list, 1, items, 1)
        Dim dialog = ApplicationHost.GetForms().FWartungGeneralDetail
        Dim stillOpen As Boolean
        Using answerer As New ModalAnswerer
            ModalAnswerer.WhileShown(dialog, Sub() MaintenanceListModule.ShowMaintenanceDialog(2, False, 1),
                Sub()
                    Assert.Equal("Inspektion", dialog.txtDescription.Text)
                    dialog.txtCost.Text = "viel"
                    dialog.GetPhoneButton().PerformClick()
                    stillOpen = dialog.Visible
                End Sub)
            Assert.Equal(1, answerer.Count)
        End Using
        Assert.True(stillOpen)
        Assert.Equal(0, list.Items.Count)
        Assert.Equal(250, MaintenanceListModule.HourItems(1).kosten(0))
        dialog.Dispose()
    End Sub

End Class
