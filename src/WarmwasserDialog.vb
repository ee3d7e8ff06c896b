''' <summary>
''' Moves the hot-water temperature between MSenken.CurrentProfile, the FWarmwasser_Details dialog
''' and the caption of FWaermeSynth.AreaGroup. ShowWarmwasserDialog loads the stored value into the
''' track bar and shows the dialog modally. ApplyWarmwasserDetails writes the track bar value back,
''' refreshes the caption, calls MSenken.ReadFormIntoProfile and hides the dialog.
''' ResetWarmwasserTemp sets the temperature to 55 and refreshes the caption.
''' </summary>
Module WarmwasserDialog
    ''' <summary>Warmwasserdetails übernehmen und Dialog schließen</summary>
    Public Sub ApplyWarmwasserDetails()
        With FWarmwasser_Details
            MSenken.CurrentProfile.ww_detail_ww_temp = .TrackBar1.Value
            UpdateWarmwasserLabel()
            MSenken.ReadFormIntoProfile()
            .Hide()
        End With
    End Sub

    ''' <summary>Warmwasserdetails anzeigen</summary>
    Public Sub ShowWarmwasserDialog()
        With FWarmwasser_Details
            .TrackBar1.Value = CInt(MSenken.CurrentProfile.ww_detail_ww_temp)
            .ValueLabel.Text = MSenken.CurrentProfile.ww_detail_ww_temp & StringTable2.GetText(643529929)
            .ShowDialog()
        End With
    End Sub

    Public Sub UpdateWarmwasserLabel()
        Dim ww_temp_anz_formatiert As String = String.Empty
        ww_temp_anz_formatiert = ww_temp_anz_formatiert & StringTable2.GetText(643017001) & MSenken.CurrentProfile.ww_detail_ww_temp & StringTable2.GetText(643016972)
        FWaermeSynth.AreaGroup.Text = ww_temp_anz_formatiert
    End Sub

    ''' <summary>Initialisierung der Warmwassertemperatur</summary>
    Public Sub ResetWarmwasserTemp()
        MSenken.CurrentProfile.ww_detail_ww_temp = 55
        UpdateWarmwasserLabel()
    End Sub
End Module
