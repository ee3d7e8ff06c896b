Partial Class FWaermeSynth
    Inherits System.Windows.Forms.Form

    Friend WithEvents FirstModeRadio As System.Windows.Forms.RadioButton
    Friend WithEvents SpreadLabel As System.Windows.Forms.Label
    Friend WithEvents CaptionLabel As System.Windows.Forms.Label
    Friend WithEvents AreaLabel As System.Windows.Forms.Label
    Friend WithEvents InfoLink As System.Windows.Forms.LinkLabel

End Class
