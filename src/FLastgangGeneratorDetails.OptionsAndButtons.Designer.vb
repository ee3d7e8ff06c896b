Partial Class FLastgangGeneratorDetails
    Inherits System.Windows.Forms.Form

    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents LevelTrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents LevelValueLabel As System.Windows.Forms.Label
    Friend WithEvents ScrollTrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents ScrollValueLabel As System.Windows.Forms.Label
    Friend WithEvents MinimumLabel As System.Windows.Forms.Label
    Friend WithEvents OptionsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents RangeGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents InputTextBox As System.Windows.Forms.TextBox
    Friend WithEvents InputLabel As System.Windows.Forms.Label
    Friend WithEvents SettingCheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents SettingCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents SettingCheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents SettingCheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents SettingCheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents SettingCheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents SettingCheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents SettingCheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents ApplyButton As System.Windows.Forms.Button
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents OutputTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SectionGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents SettingCheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CaptionLabel As System.Windows.Forms.Label
    Friend WithEvents DetailsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents SettingCheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents SettingCheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents SettingCheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents SettingCheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents SettingCheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents SettingCheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents SettingCheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents SettingCheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents SettingCheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents SettingCheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents SettingCheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents SettingCheckBox21 As System.Windows.Forms.CheckBox
    Friend WithEvents ResetButton As System.Windows.Forms.Button
    Friend Shadows WithEvents HelpButton As System.Windows.Forms.Button
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents DefaultButton As System.Windows.Forms.Button
    Friend WithEvents SettingCheckBox22 As System.Windows.Forms.CheckBox
    Friend WithEvents HintToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
End Class
