Public Class MSenkenTests

    <Fact>
    Public Sub ProfileRowsAreNotRepeated()
        MLastgangimport._loadIndex = 2
        ReDim MLastgangimport._loadProfiles(2)
        MLastgangimport._loadProfiles(1).bezeichnung = "Halle"
        MLastgangimport._loadProfiles(2).bezeichnung = "Buero"
        ReDim DatabaseLoader.Profiles(0)
        DatabaseLoader.Profiles(0)._labels = {"", "", "", "", "", ""}
        ReDim DemandCalculator.BuildingTypes(0)
        DemandCalculator.BuildingTypes(0).Codes = {"", "", "", "", "", ""}

        MSenken.RefreshProfileRows()
        MSenken.RefreshProfileRows()

        Dim grid = ApplicationHost.GetForms().Hauptform().dataGridView4()
        Assert.Equal(2, grid.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
        Assert.Equal("Buero", grid.Rows(1).Cells(1).Value)
    End Sub

End Class
