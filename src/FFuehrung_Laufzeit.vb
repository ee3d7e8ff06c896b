Public Class FFuehrung_Laufzeit

    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Hide()
    End Sub

    Friend Function GetBivalentShareText() As System.Windows.Forms.Label
        Return BivalentShareText
    End Function

    Friend Function GetCloseButton() As System.Windows.Forms.Button
        Return CloseButton
    End Function

    Friend Function GetComponentsGroup() As System.Windows.Forms.GroupBox
        Return ComponentsGroup
    End Function

    Friend Function GetCompressor1Control() As System.Windows.Forms.CheckBox
        Return Compressor1Control
    End Function

    Friend Function GetCompressor2Control() As System.Windows.Forms.CheckBox
        Return Compressor2Control
    End Function

    Friend Function GetFanControl() As System.Windows.Forms.CheckBox
        Return FanControl
    End Function

    Friend Function GetFanShareText() As System.Windows.Forms.Label
        Return FanShareText
    End Function

    Friend Function GetGroup2() As System.Windows.Forms.GroupBox
        Return Group2
    End Function

    Friend Function GetGroup3() As System.Windows.Forms.GroupBox
        Return Group3
    End Function

    Friend Function GetGroup4() As System.Windows.Forms.GroupBox
        Return Group4
    End Function

    Friend Function GetGroup5() As System.Windows.Forms.GroupBox
        Return Group5
    End Function

    Friend Function GetInfraredHeatingControl() As System.Windows.Forms.CheckBox
        Return InfraredHeatingControl
    End Function

    Friend Function GetLightingControl() As System.Windows.Forms.CheckBox
        Return LightingControl
    End Function

    Friend Function GetLightingShareText() As System.Windows.Forms.Label
        Return LightingShareText
    End Function

    Friend Function GetModeCombo() As System.Windows.Forms.ComboBox
        Return ModeCombo
    End Function

    Friend Function GetOptionCheck() As System.Windows.Forms.CheckBox
        Return OptionCheck
    End Function

    Friend Function GetPhotovoltaicCheck() As System.Windows.Forms.CheckBox
        Return PhotovoltaicCheck
    End Function

    Friend Function GetPumpControl() As System.Windows.Forms.CheckBox
        Return PumpControl
    End Function

    Friend Function GetSupplyBlock1Check() As System.Windows.Forms.CheckBox
        Return SupplyBlock1Check
    End Function

    Friend Function GetSupplyBlock3Check() As System.Windows.Forms.CheckBox
        Return SupplyBlock3Check
    End Function

    Friend Function GetTariffCheck() As System.Windows.Forms.CheckBox
        Return TariffCheck
    End Function
End Class
