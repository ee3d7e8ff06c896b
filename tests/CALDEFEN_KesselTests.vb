Public Class CALDEFEN_KesselTests

    ' The boiler dialog BRIRARIX_Kessel loads AppResources.GetBitmap46() in its designer, and the
    ' ResourceManager's base name is a hidden string: creating the form throws, so the new-boiler
    ' and edit-boiler actions stop there, after the defaults are set and before the portfolio
    ' changes.
    <Fact>
    Public Sub BoilerDialogStopsAtTheHiddenResourceName()
        PlantDialogWorld.SetUp()
        Dim ex = Assert.Throws(Of InvalidOperationException)(Sub() CALDEFEN_Kessel.ShowBoilerForm(True, True, 2, 0, False))
        Assert.IsType(Of Resources.MissingManifestResourceException)(ex.InnerException)
        Assert.Equal("Kind 2", CALDEFEN_Kessel.CurrentBoiler.bezeichnung)
        Assert.Equal(20, CALDEFEN_Kessel.CurrentBoiler.leistung)
        Assert.Equal(1, CALDEFEN_Kessel.CurrentBoiler.brennstoff)
        Assert.Equal(0, CALDEFEN_Anlagen.CurrentPortfolio.anzahlanlagen)

        CALDEFEN_Kessel.SaveBoilerToPlant(0, False)
        Assert.Equal(1, CALDEFEN_Anlagen.CurrentPortfolio.anzahlanlagen)
        Assert.Equal(2, CALDEFEN_Anlagen.CurrentPortfolio.anlagen(1).atyp)
        ex = Assert.Throws(Of InvalidOperationException)(Sub() CALDEFEN_Anlagen.RecalculatePlant(1))
        Assert.IsType(Of Resources.MissingManifestResourceException)(ex.InnerException)
    End Sub

End Class
