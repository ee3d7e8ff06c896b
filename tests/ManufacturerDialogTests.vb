Public Class ManufacturerDialogTests

    <Fact>
    Public Sub ManufacturerValuesLandInTheFieldsTheirCaptionsName()
        ' A new manufacturer typed in row by row, each value into the (first) box beside its caption.
        Dim form = ApplicationHost.GetForms().BRIRARIX_Hersteller
        form.ManufacturerComboBox.Items.Clear()
        form.ManufacturerComboBox.Items.Add("neu")
        form.ManufacturerComboBox.SelectedIndex = 0
        Dim entries = {"Name:", "Kaelte GmbH", "Strasse:", "Hauptstr. 1", "PLZ / Ort:", "70173", "Land:", "Deutschland", "Telefon:", "0711 1234", "Internet:", "www.kaelte.de"}
        For i = 0 To UBound(entries) Step 2
            Dim captionText = entries(i)
            Dim caption = form.Controls.OfType(Of Label)().Single(Function(l) l.Text = captionText)
            Dim row = caption.Top + caption.Height \ 2
            form.InputPanel.Controls.OfType(Of TextBox)().Where(Function(b) Math.Abs(form.InputPanel.Top + b.Top + b.Height \ 2 - row) < 5).OrderBy(Function(b) b.Left).First().Text = entries(i + 1)
        Next
        TestSupport.Click(form.ConfirmButton)

        With CALDEFEN_Hersteller.CurrentManufacturer
            Assert.Equal({"Kaelte GmbH", "Hauptstr. 1", "70173", "Deutschland", "0711 1234", "www.kaelte.de"}, {.name, .strasse, .PostalCode, .land, .telefon, .internet})
        End With
    End Sub

End Class
