Public Class HeatStorageServiceTests

    Private Shared Sub SetUp()
        PlantDialogWorld.SetUp()
        ReDim FormDataStore.Parameters(1)
        ReDim FormDataStore.Parameters(0).ZoneModels(0)
        HeatStorageService.RefreshStorageListView(False)
    End Sub

    ' The storage list's add action opens FWaermespeicher with the defaults; the values typed are
    ' stored by OK as unit 1 and listed in ListView12, the list the storage buttons read; its edit
    ' action opens unit 1 again and OK overwrites it.
    <Fact>
    Public Sub StorageUnitIsEnteredThroughTheDialogAndEditedAgain()
        SetUp()
        Dim dialog = ApplicationHost.GetForms().FWaermespeicher
        ModalAnswerer.WhileShown(dialog, Sub() HeatStorageService.ShowStorageEditor(0),
            Sub()
                Assert.Equal("1,500", dialog.GetTextBox7.Text)
                Assert.Equal("340", dialog.GetTextBox15.Text)
                dialog.GetTextBox1.Text = "Puffer"
                dialog.GetTextBox3.Text = "Keller"
                dialog.GetTextBox7.Text = "2000"
                dialog.GetTextBox4.Text = "800"
                dialog.GetTextBox6.Text = "100"
                Assert.Equal("700", dialog.GetTextBox15.Text)
                dialog.GetTextBox5.Text = "2.5"
                dialog.OkButton.PerformClick()
            End Sub)
        Assert.False(dialog.Visible)
        With FormDataStore.Parameters(0)
            Assert.Equal(1, .StorageStateIndex)
            Assert.Equal("Puffer", .ZoneModels(1).Name)
            Assert.Equal("Keller", .ZoneModels(1).Location)
            Assert.Equal(2000, .ZoneModels(1).Volume)
            Assert.Equal(800, .ZoneModels(1).Diameter)
            Assert.Equal(100, .ZoneModels(1).Insulation)
            Assert.Equal(700, .ZoneModels(1).Height)
            Assert.Equal(2.5, .ZoneModels(1).HeatLoss)
        End With
        Dim list = ApplicationHost.GetForms().Hauptform.ListView12
        Assert.Equal(1, list.Items.Count)
        Assert.Equal("Puffer", list.Items(0).SubItems(1).Text)
        Assert.Equal("2,000 €", list.Items(0).SubItems(3).Text)

        ModalAnswerer.WhileShown(dialog, Sub() HeatStorageService.ShowStorageEditor(1),
            Sub()
                Assert.Equal("Puffer", dialog.GetTextBox1.Text)
                Assert.Equal("2,000", dialog.GetTextBox7.Text)
                Assert.Equal("700", dialog.GetTextBox15.Text)
                dialog.GetTextBox7.Text = "2500"
                dialog.OkButton.PerformClick()
            End Sub)
        Assert.Equal(1, FormDataStore.Parameters(0).StorageStateIndex)
        Assert.Equal(2500, FormDataStore.Parameters(0).ZoneModels(1).Volume)
        Assert.Equal("Puffer", FormDataStore.Parameters(0).ZoneModels(1).Name)
        Assert.Equal("2,500 €", list.Items(0).SubItems(3).Text)
    End Sub

    ' The remove button asks, removes the selected unit and disables the row buttons only once the
    ' list is empty.
    <Fact>
    Public Sub RemoveButtonDisablesTheRowButtonsWithTheLastUnit()
        SetUp()
        With FormDataStore.Parameters(0)
            .StorageStateIndex = 2
            ReDim .ZoneModels(2)
            .ZoneModels(1).Name = "Puffer"
            .ZoneModels(2).Name = "Keller"
        End With
        HeatStorageService.RefreshStorageListView(False)
        Dim form = ApplicationHost.GetForms().Hauptform
        Assert.NotEqual(IntPtr.Zero, form.ListView12.Handle)
        form.Button1.Enabled = True : form.Button2.Enabled = True

        form.ListView12.Items(1).Selected = True
        Assert.Equal(1, ModalAnswerer.Run(Sub() TestSupport.Raise(form.Button2, "OnClick", EventArgs.Empty)))
        Assert.Equal(1, FormDataStore.Parameters(0).StorageStateIndex)
        Assert.Equal("Puffer", form.ListView12.Items(0).SubItems(1).Text)
        Assert.True(form.Button2.Enabled)
        Assert.True(form.Button1.Enabled)

        form.ListView12.Items(0).Selected = True
        ModalAnswerer.Run(Sub() TestSupport.Raise(form.Button2, "OnClick", EventArgs.Empty))
        Assert.Equal(0, form.ListView12.Items.Count)
        Assert.False(form.Button2.Enabled)
        Assert.False(form.Button1.Enabled)
    End Sub

    ' A new unit whose input does not parse is not added: the message shows and the list stays.
    <Fact>
    Public Sub NewUnitWithBadInputIsNotAdded()
        SetUp()
        ModalAnswerer.Run(Sub() HeatStorageService.ShowStorageEditor(0))
        ApplicationHost.GetForms().FWaermespeicher.GetTextBox7.Text = "viel"

        Dim shown = ModalAnswerer.Run(Sub() HeatStorageService.SaveStorageEditorValues())

        Assert.Equal(1, shown)
        Assert.Equal(0, FormDataStore.Parameters(0).StorageStateIndex)
        Assert.Equal(0, ApplicationHost.GetForms().Hauptform.ListView12.Items.Count)
    End Sub

End Class
