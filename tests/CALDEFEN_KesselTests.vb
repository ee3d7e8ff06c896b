Public Class CALDEFEN_KesselTests

    ' A boiler is typed into the editor BRIRARIX_Kessel and its extra-data page BoilerExtraDataDialog and stored by
    ' the editor's OK as plant 1; the plant list's edit button opens plant 1 again with the stored
    ' values, and OK overwrites it in place.
    <Fact>
    Public Sub BoilerIsEnteredThroughTheEditorAndEditedFromThePlantList()
        PlantDialogWorld.SetUp()
        Dim dialog = ApplicationHost.GetForms().BRIRARIX_Kessel
        Dim extra = ApplicationHost.GetForms().BoilerExtraDataDialog
        ModalAnswerer.WhileShown(dialog, Sub() CALDEFEN_Kessel.ShowBoilerForm(True, True, 2, 0, False),
            Sub()
                Assert.Equal("Kind 2", dialog.TextBox1.Text)
                Assert.Equal("98", dialog.TextBox3.Text)
                Assert.Equal("31", extra.TextBox23.Text)
                dialog.TextBox1.Text = "Gaskessel"
                dialog.TextBox2.Text = "30"
                dialog.TextBox4.Text = "6000"
                ModalAnswerer.WhileShown(extra, Sub() TestSupport.Click(dialog.Button4),
                    Sub()
                        extra.TextBox21.Text = "25"
                        extra.CheckBox1.Checked = False
                        extra.OkButton.PerformClick()
                    End Sub)
                TestSupport.Click(dialog.Button1)
            End Sub)
        Assert.False(dialog.Visible)
        With CALDEFEN_Anlagen.CurrentPortfolio
            Assert.Equal(1, .anzahlanlagen)
            Assert.Equal("Gaskessel", .anlagen(1).name)
            Assert.Equal(2, .anlagen(1).atyp)
            Assert.Equal(1, .anlagen(1).gruppe)
            Assert.Equal(30, .anlagen(1).output(11).leistung)
            Assert.False(.anlagen(1).output(17).aktiv)
            Assert.True(.anlagen(1).input(1).aktiv)
            Assert.True(.anlagen(1).input(12).aktiv)
            Assert.Equal(6000, .anlagen(1).investdetail(1).kosten(0))
            Assert.Equal(0.25, .anlagen(1).basiskessel.regelbarbisauf, 9)
            Assert.Equal(3, .anlagen(1).inbetriebnahme_art)
        End With

        Dim main = ApplicationHost.GetForms().Hauptform
        Assert.Equal("Gaskessel", main.dataGridView3.Rows(0).Cells(2).Value)
        main.dataGridView3.Rows(0).Selected = True
        ModalAnswerer.WhileShown(dialog, Sub() TestSupport.Click(main.button84),
            Sub()
                Assert.Equal("Gaskessel", dialog.TextBox1.Text)
                Assert.Equal("30", dialog.TextBox2.Text)
                Assert.Equal("25", extra.TextBox21.Text)
                dialog.TextBox1.Text = "Brennwertkessel"
                TestSupport.Click(dialog.Button1)
            End Sub)
        With CALDEFEN_Anlagen.CurrentPortfolio
            Assert.Equal(1, .anzahlanlagen)
            Assert.Equal("Brennwertkessel", .anlagen(1).name)
            Assert.Equal(30, .anlagen(1).output(11).leistung)
        End With
        Assert.Equal("Brennwertkessel", main.dataGridView3.Rows(0).Cells(2).Value)
    End Sub

    ' The editor's template button opens BRIRARIX_Kessel_Vorlage. Its list is read with hidden SQL,
    ' which fails and shows its error; on the list as that SQL would leave it, the filters narrow
    ' the templates, and the picked template fills the editor, whose OK stores it with its maker.
    <Fact>
    Public Sub TemplatePickedInTheEditorIsStored()
        PlantDialogWorld.SetUp()
        Utilities2.ServerAddress = TestSupport.NewDatabase()
        With CALDEFEN_Anlagen.PlantKinds(2)
            .anzahlhersteller = 2
            .hersteller_liste = {Nothing, New CALDEFEN_Hersteller.herstellertyp With {.name = "Alpha"}, New CALDEFEN_Hersteller.herstellertyp With {.name = "Beta"}}
        End With
        CALDEFEN_Kessel.BoilerCounter = 3
        CALDEFEN_Kessel.BoilerTypes = {Nothing,
            New CALDEFEN_Kessel.kesseltyp With {.bezeichnung = "A 20", .brennstoff = 1, .hersteller = 1, .leistung = 20, .EfficiencyHi = 0.96, .warmwasserbereitungintegriert = True, .warmwasser_leistung = 20},
            New CALDEFEN_Kessel.kesseltyp With {.bezeichnung = "B 35", .brennstoff = 1, .hersteller = 2, .leistung = 35, .EfficiencyHi = 0.94, .anschaffungskosten = 7000, .regelbarbisauf = 0.3},
            New CALDEFEN_Kessel.kesseltyp With {.bezeichnung = "B 24", .brennstoff = 1, .hersteller = 2, .leistung = 24, .EfficiencyHi = 0.95, .warmwasserbereitungintegriert = True, .warmwasser_leistung = 24, .warmwasser_speicherkapazitaet = 120}}
        Dim dialog = ApplicationHost.GetForms().BRIRARIX_Kessel
        Dim templates = ApplicationHost.GetForms().BRIRARIX_Kessel_Vorlage
        Dim shown As Integer
        Using answerer As New ModalAnswerer
            ModalAnswerer.WhileShown(dialog, Sub() CALDEFEN_Kessel.ShowBoilerForm(True, True, 2, 0, False),
                Sub()
                    ModalAnswerer.WhileShown(templates, Sub() TestSupport.Click(dialog.Button3),
                        Sub()
                            Assert.Equal({"Alpha", "Beta"}, templates.UpperGrid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(2).Value)))
                            Assert.Equal(3, templates.LowerGrid.Rows.Count)
                            templates.TypeComboBox.SelectedIndex = 1
                            Assert.Equal({"A 20", "B 24"}, templates.LowerGrid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)))
                            Assert.Equal(1, templates.UpperGrid(3, 1).Value)
                            templates.TypeComboBox.SelectedIndex = 0
                            templates.ValueComboBox.SelectedIndex = 1
                            Assert.Equal({"B 35", "B 24"}, templates.LowerGrid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)))
                            TestSupport.Click(templates.DeclineButton)
                            Assert.Equal(0, templates.LowerGrid.Rows.Count)
                            TestSupport.Click(templates.ConfirmButton)
                            templates.LowerGrid.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(1).Value) = "B 35").Selected = True
                            TestSupport.Click(templates.SaveButton)
                        End Sub)
                    TestSupport.Click(dialog.Button1)
                End Sub)
            shown = answerer.Count
        End Using
        Assert.Equal(1, shown)
        Assert.True(dialog.Enabled)
        With CALDEFEN_Anlagen.CurrentPortfolio.anlagen(1)
            Assert.Equal("B 35", .name)
            Assert.Equal(0.94, .basiskessel.EfficiencyHi, 9)
            Assert.Equal(0.3, .basiskessel.regelbarbisauf, 9)
            Assert.Equal("Beta", .herstellername)
            Assert.Equal(35, .output(11).leistung)
            Assert.Equal(7000, .investdetail(1).kosten(0))
        End With
    End Sub

    ' A 0 % efficiency is refused: the editor's OK shows the input error, keeps the editor open and
    ' stores nothing; with an efficiency typed, OK stores the boiler.
    <Fact>
    Public Sub ZeroEfficiencyIsNotStored()
        PlantDialogWorld.SetUp()
        Dim dialog = ApplicationHost.GetForms().BRIRARIX_Kessel
        Dim shown As Integer
        Using answerer As New ModalAnswerer
            ModalAnswerer.WhileShown(dialog, Sub() CALDEFEN_Kessel.ShowBoilerForm(True, True, 2, 0, False),
                Sub()
                    dialog.TextBox3.Text = "0"
                    TestSupport.Click(dialog.Button1)
                    Assert.True(dialog.Visible)
                    Assert.Equal(0, CALDEFEN_Anlagen.CurrentPortfolio.anzahlanlagen)
                    dialog.TextBox3.Text = "95"
                    TestSupport.Click(dialog.Button1)
                End Sub)
            shown = answerer.Count
        End Using
        Assert.Equal(1, shown)
        Assert.False(dialog.Visible)
        With CALDEFEN_Anlagen.CurrentPortfolio
            Assert.Equal(1, .anzahlanlagen)
            Assert.Equal(0.95, .anlagen(1).basiskessel.EfficiencyHi, 9)
        End With
    End Sub

End Class
