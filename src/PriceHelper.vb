''' <summary>
''' Formats and edits the base price held in FormDataStore.Parameters(0) and derives compounded
''' values from it. For the active catalog entry, the displayed and entered value is the stored area
''' times 100.
''' </summary>
Module PriceHelper

#Region "Projektmethoden 2 Ausgabe Formatierung  vb.net "

    Public Sub UpdatePriceLabel()

        Dim _ret As String = StringResources.PriceCaptions(FormTextLoader.StepCounter)
        Select Case CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive
            Case False
                _ret += Format(FormDataStore.Parameters(0).HeatExchangerArea, StringTable2.GetString(643018854) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & StringTable2.GetString(643499755))
            Case True
                _ret += Format(FormDataStore.Parameters(0).HeatExchangerArea * 100, StringTable2.GetString(643018854) & CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit & StringTable2.GetString(643499755))
        End Select
        _ret += StringTable2.GetString(643498663)

        My.Forms.Hauptform.linkLabel3().Text = _ret
    End Sub

#End Region

    Public Sub ShowPriceDialog()
        Dim tmp As WindowsApplication1.FWaermeeinspeisungPreis = My.Forms.FWaermeeinspeisungPreis
        Select Case CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive
            Case False
                tmp.PriceTextBox.Text = Format(FormDataStore.Parameters(0).HeatExchangerArea, StringTable2.GetString(643507242))
                tmp.PriceLabel.Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Name & StringTable2.GetString(643499755)
            Case True
                tmp.PriceTextBox.Text = Format(FormDataStore.Parameters(0).HeatExchangerArea * 100, StringTable2.GetString(643507242))
                tmp.PriceLabel.Text = CatalogLoader.Entries(CatalogLoader.SelectedIndex).Unit & StringTable2.GetString(643499755)
        End Select
        ' The trackbar holds (loss - 1) × 1000 and the label shows a tenth of that: a loss of
        ' 1.025 gives 25 on the trackbar and 2.5 in the label.
        tmp.PriceTrackBar.Value = CInt((FormDataStore.Parameters(0).HeatExchangerLoss - 1) * 1000)
        tmp.ValueLabel.Text = Format(tmp.PriceTrackBar.Value / 10, StringTable2.GetString(643515915))
        tmp.ShowDialog()
        tmp = Nothing
    End Sub

    ''' <summary>
    ''' This reverses ShowPriceDialog, so trackbar 25 gives 25/1000 + 1 = 1.025. Text that CDbl
    ''' cannot parse raises the error message, the stored values stay unchanged, and the dialog
    ''' stays open.
    ''' </summary>
    Public Sub ApplyPriceDialog()

        Try
            Dim tmp As WindowsApplication1.FWaermeeinspeisungPreis = My.Forms.FWaermeeinspeisungPreis
            Select Case CatalogLoader.Entries(CatalogLoader.SelectedIndex).IsActive
                Case False
                    FormDataStore.Parameters(0).HeatExchangerArea = CDbl(tmp.PriceTextBox.Text)
                Case True
                    FormDataStore.Parameters(0).HeatExchangerArea = CDbl(tmp.PriceTextBox.Text) / 100
            End Select
            FormDataStore.Parameters(0).HeatExchangerLoss = (tmp.PriceTrackBar.Value / 1000) + 1
            UpdatePriceLabel()
            tmp.Hide()
            tmp = Nothing
        Catch ex As Exception
            MsgBox(StringResources.InputErrorMessages(FormTextLoader.StepCounter), 16, My.Forms.Hauptform.Text)
        End Try

    End Sub

    ''' <summary>
    ''' Slot i gets base × loss^i: with base 10 and loss 1.02, slot 2 gets 10.404. A StatusCode
    ''' below 1 leaves all slots unchanged.
    ''' </summary>
    Public Sub ComputeCompoundPrices()
        For i = 1 To Utilities2.StatusCode
            FormDataStore.Parameters(i).HeatExchangerArea = FormDataStore.Parameters(0).HeatExchangerArea * FormDataStore.Parameters(0).HeatExchangerLoss ^ i
        Next
    End Sub

End Module
