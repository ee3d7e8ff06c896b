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

    ' Loading the heat pumps of a run: the first has one maintenance entry, the second none (a
    ' stored count of 0). The second pump gets an empty hour list, and the list's total is 0, not
    ' the first pump's entry again. The maintenance tables' names are hidden, so both lists read
    ' the same tables.
    <Fact>
    Public Sub APumpWithoutMaintenanceEntriesDoesNotKeepThePreviousPumpsEntries()
        PlantDialogWorld.SetUp()
        FormDataStore.State.ActiveRunId = 7
        Utilities2.ServerAddress = TestSupport.NewDatabase()
        CALDEFEN_Anlagen.PlantKinds(13).hersteller_liste = {New CALDEFEN_Hersteller.herstellertyp, New CALDEFEN_Hersteller.herstellertyp With {.nummer = 1, .name = "Maker"}}
        Utilities2.TimeText = TestSupport.NewDatabase(
            "CREATE TABLE heizung_waermepumpe (id INTEGER PRIMARY KEY, name TEXT, art INTEGER, warmwasser BOOLEAN, ht BOOLEAN, atempmin REAL, atempmax REAL, itempmin REAL, itempmax REAL, heizstab REAL, modulierbar REAL, hersteller INTEGER, rechnungid INTEGER, leistungsregelung INTEGER, anzahlverdichter INTEGER, position INTEGER)",
            "INSERT INTO heizung_waermepumpe VALUES (1, 'Pump 1', 1, 0, 0, -20, 35, 25, 55, 0, 0, 1, 7, 1, 1, 1)",
            "INSERT INTO heizung_waermepumpe VALUES (2, 'Pump 2', 1, 0, 0, -20, 35, 25, 55, 0, 0, 1, 7, 1, 1, 2)",
            "CREATE TABLE heizung_waermepumpe_messung_waermepumpe (nr INTEGER, rechnungid INTEGER, id INTEGER, aussentemp REAL, innentemp REAL, leistung REAL, cop REAL, was INTEGER)",
            "CREATE TABLE [wartunggeneral_] (anl INTEGER, anz INTEGER)",
            "INSERT INTO [wartunggeneral_] VALUES (1, 1)",
            "INSERT INTO [wartunggeneral_] VALUES (2, 0)",
            "CREATE TABLE [wartunggeneraldetail_] (nummer INTEGER, anl INTEGER, bezeichnung TEXT, kpos REAL, art INTEGER, stunden INTEGER, ausfalldauer INTEGER, imvoraus BOOLEAN, gueltigmodule INTEGER, aktiviert BOOLEAN, standort INTEGER)",
            "INSERT INTO [wartunggeneraldetail_] VALUES (1, 1, 'Inspektion', 250, 3, 8760, 8, 0, 0, 1, 1)")
        ' The part list is read first with hidden SQL, which fails and shows its error.
        Assert.Equal(1, ModalAnswerer.Run(Sub() CALDEFEN_Waermepumpe.LoadPumpsFromDatabase()))
        Assert.Equal(2, CALDEFEN_Waermepumpe.PumpCount)
        Assert.Equal("Inspektion", CALDEFEN_Waermepumpe.PumpList(1).wartungdetail(1).bezeichnung)
        Assert.Equal(0, CALDEFEN_Waermepumpe.PumpList(2).anzahlwartung)
        Assert.Equal(0, UBound(CALDEFEN_Waermepumpe.PumpList(2).wartungdetail))
        Assert.Equal(0, MaintenanceListModule.CalculateListTotal(2))
    End Sub

End Class
