Public Class CALDEFEN_Referenz_KaelteTests

    ' A reference cooling is typed into the dialog ReferenceCoolingDialog and stored by its OK as a new plant; the
    ' plant list's edit action opens it again with those values and OK overwrites it in place.
    <Fact>
    Public Sub CoolingIsEnteredThroughTheDialogAndEditedAgain()
        PlantDialogWorld.SetUp()
        Dim dialog = ApplicationHost.GetForms().ReferenceCoolingDialog
        ModalAnswerer.WhileShown(dialog, Sub() CALDEFEN_Referenz_Kaelte.ShowRefrigerationForm(True, True, 11, 0),
            Sub()
                Assert.Equal("18", dialog.EnergyPriceTextBox.Text)
                dialog.NameTextBox.Text = "Kaltwassersatz"
                dialog.BasePriceTextBox.Text = "50"
                dialog.EnergyPriceTextBox.Text = "21"
                dialog.PriceIncreaseTextBox.Text = "4"
                dialog.PurchaseCostTextBox.Text = "9000"
                dialog.CommissioningComboBox.SelectedIndex = 0
                dialog.OkButton.PerformClick()
            End Sub)
        Assert.False(dialog.Visible)
        With CALDEFEN_Anlagen.CurrentPortfolio
            Assert.Equal(1, .anzahlanlagen)
            Assert.Equal("Kaltwassersatz", .anlagen(1).name)
            Assert.Equal(2, .anlagen(1).gruppe)
            Assert.Equal(11, .anlagen(1).atyp)
            Assert.Equal(9000, .anlagen(1).investdetail(1).kosten(0))
            Assert.Equal(1, .anlagen(1).inbetriebnahme_art)
            Assert.Equal("Carrier 13 und Carrier 20", .anlagen(1).outputs_str(1))
            Assert.Equal(50, .anlagen(1).basisreferenzkaelte.grundpreis_jaehrlich(0))
            Assert.Equal(0.21, .anlagen(1).basisreferenzkaelte.arbeitspreis(0), 9)
            Assert.Equal(0.04, .anlagen(1).basisreferenzkaelte.steigerungsrate, 9)
        End With

        ModalAnswerer.WhileShown(dialog, Sub() CALDEFEN_Anlagen.RecalculatePlant(1),
            Sub()
                Assert.Equal("Kaltwassersatz", dialog.NameTextBox.Text)
                Assert.Equal("21", dialog.EnergyPriceTextBox.Text)
                Assert.Equal("9000", dialog.PurchaseCostTextBox.Text)
                dialog.PurchaseCostTextBox.Text = "9500"
                dialog.OkButton.PerformClick()
            End Sub)
        With CALDEFEN_Anlagen.CurrentPortfolio
            Assert.Equal(1, .anzahlanlagen)
            Assert.Equal("Kaltwassersatz", .anlagen(1).name)
            Assert.Equal(9500, .anlagen(1).investdetail(1).kosten(0))
        End With
    End Sub

End Class
