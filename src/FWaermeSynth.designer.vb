<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FWaermeSynth
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FWaermeSynth))
        Me.GetMainGroup = New System.Windows.Forms.GroupBox()
        Me.HiddenCombo = New System.Windows.Forms.ComboBox()
        Me.GetFooterPanel = New System.Windows.Forms.Panel()
        Me.GetCloseButton = New System.Windows.Forms.Button()
        Me.GetFallbackRadio = New System.Windows.Forms.RadioButton()
        Me.GetTopPanel = New System.Windows.Forms.Panel()
        Me.GetRangeCombo = New System.Windows.Forms.ComboBox()
        Me.GetRangeLabel = New System.Windows.Forms.Label()
        Me.MasterLabel = New System.Windows.Forms.Label()
        Me.NewEntryLabel = New System.Windows.Forms.Label()
        Me.GetInputText = New System.Windows.Forms.TextBox()
        Me.GetBottomPanel = New System.Windows.Forms.Panel()
        Me.GetOptionRadio = New System.Windows.Forms.RadioButton()
        Me.GetHeaderLabel = New System.Windows.Forms.Label()
        Me.GetPresetCombo = New System.Windows.Forms.ComboBox()
        Me.GetPresetLabel = New System.Windows.Forms.Label()
        Me.GetOptionsGroup2 = New System.Windows.Forms.GroupBox()
        Me.GetUnitLabel2 = New System.Windows.Forms.Label()
        Me.GetSettingsGroup = New System.Windows.Forms.GroupBox()
        Me.GetValueCombo = New System.Windows.Forms.ComboBox()
        Me.GetModeCombo = New System.Windows.Forms.ComboBox()
        Me.GetModeLabel = New System.Windows.Forms.Label()
        Me.GetValueLabel = New System.Windows.Forms.Label()
        Me.GetApplyButton = New System.Windows.Forms.Button()
        Me.GetResetButton = New System.Windows.Forms.Button()
        Me.HelpTooltip = New System.Windows.Forms.ToolTip(Me.components)
        Me.GetAdvancedGroup = New System.Windows.Forms.GroupBox()
        Me.GetColdLabel = New System.Windows.Forms.Label()
        Me.GetHeatLabel = New System.Windows.Forms.Label()
        Me.GetFlowLabel = New System.Windows.Forms.Label()
        Me.GetPressureLabel = New System.Windows.Forms.Label()
        Me.GetLevelSlider = New System.Windows.Forms.TrackBar()
        Me.CostRadio = New System.Windows.Forms.RadioButton()
        Me.GetColdRadio = New System.Windows.Forms.RadioButton()
        Me.GetThresholdText = New System.Windows.Forms.TextBox()
        Me.GetThresholdLabel = New System.Windows.Forms.Label()
        Me.GetStatusTooltip = New System.Windows.Forms.ToolTip(Me.components)
        Me.GetStatusGroup = New System.Windows.Forms.GroupBox()
        Me.GetDurationLabel = New System.Windows.Forms.Label()
        Me.GetDurationUnitLabel = New System.Windows.Forms.Label()
        Me.GetNoteLabel2 = New System.Windows.Forms.Label()
        Me.GetStatusOneLabel = New System.Windows.Forms.Label()
        Me.GetStatusTwoLabel = New System.Windows.Forms.Label()
        Me.ConsumptionBox = New System.Windows.Forms.TextBox()
        Me.GetOutputGroup = New System.Windows.Forms.GroupBox()
        Me.GetAutoRadio = New System.Windows.Forms.RadioButton()
        Me.ManualRadio = New System.Windows.Forms.RadioButton()
        Me.GetOutputText = New System.Windows.Forms.TextBox()
        Me.GetOutputLabel = New System.Windows.Forms.Label()
        Me.ResultGroup = New System.Windows.Forms.GroupBox()
        Me.GetQuantityGroup = New System.Windows.Forms.GroupBox()
        Me.GetSecondCheckBox = New System.Windows.Forms.CheckBox()
        Me.GetThirdCheckBox = New System.Windows.Forms.CheckBox()
        Me.GetCodeComboBox = New System.Windows.Forms.ComboBox()
        Me.GetExtraCheckBox = New System.Windows.Forms.CheckBox()
        Me.GetSettingsGroup2 = New System.Windows.Forms.GroupBox()
        Me.ProductComboBox = New System.Windows.Forms.ComboBox()
        Me.InsulationGroup = New System.Windows.Forms.GroupBox()
        Me.GetNoteLabel = New System.Windows.Forms.Label()
        Me.CoolingCheck = New System.Windows.Forms.CheckBox()
        Me.HeatingCheck = New System.Windows.Forms.CheckBox()
        Me.TemperatureBox = New System.Windows.Forms.TextBox()
        Me.ValueLabel = New System.Windows.Forms.Label()
        Me.ValueUnitLabel = New System.Windows.Forms.Label()
        Me.NoteLabel = New System.Windows.Forms.Label()
        Me.HintLabel = New System.Windows.Forms.Label()
        Me.ResultBox = New System.Windows.Forms.TextBox()
        Me.DensityBox = New System.Windows.Forms.TextBox()
        Me.DensityGroup = New System.Windows.Forms.GroupBox()
        Me.InputBox = New System.Windows.Forms.TextBox()
        Me.ChartGroup = New System.Windows.Forms.GroupBox()
        Me.GetLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.GetCancelButton = New System.Windows.Forms.Button()
        Me.MethodCombo = New System.Windows.Forms.ComboBox()
        Me.OutputGroup = New System.Windows.Forms.GroupBox()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.DecimalsLabel = New System.Windows.Forms.Label()
        Me.UnitCombo = New System.Windows.Forms.ComboBox()
        Me.ChartPanel = New System.Windows.Forms.Panel()
        Me.FooterPanel = New System.Windows.Forms.Panel()
        Me.GetFlagCheckBox = New System.Windows.Forms.CheckBox()
        Me.GetTotalLabel = New System.Windows.Forms.Label()
        Me.GetPriceLabel = New System.Windows.Forms.Label()
        Me.SunGroup = New System.Windows.Forms.GroupBox()
        Me.SunPanel = New System.Windows.Forms.Panel()
        Me.GetManualRadioButton = New System.Windows.Forms.RadioButton()
        Me.GetContentPanel = New System.Windows.Forms.Panel()
        Me.SunBox = New System.Windows.Forms.TextBox()
        Me.SunLabel = New System.Windows.Forms.Label()
        Me.GetOptionsGroup = New System.Windows.Forms.GroupBox()
        Me.GetEnableCheckBox = New System.Windows.Forms.CheckBox()
        Me.GetHelpLink = New System.Windows.Forms.LinkLabel()
        Me.GetModeRadioButton = New System.Windows.Forms.RadioButton()
        Me.SunCircuitLabel = New System.Windows.Forms.Label()
        Me.GetTitleLabel = New System.Windows.Forms.Label()
        Me.GetSecondModeRadio = New System.Windows.Forms.RadioButton()
        Me.ClimateGroup = New System.Windows.Forms.GroupBox()
        Me.ClimatePanel = New System.Windows.Forms.Panel()
        Me.GetManualPanel = New System.Windows.Forms.Panel()
        Me.GetUnitLabel = New System.Windows.Forms.Label()
        Me.AreaBox = New System.Windows.Forms.TextBox()
        Me.AreaGroup = New System.Windows.Forms.GroupBox()
        Me.InsulatedCheck = New System.Windows.Forms.CheckBox()
        Me.AreaLink = New System.Windows.Forms.LinkLabel()
        Me.WinterRadio = New System.Windows.Forms.RadioButton()
        Me.WinterLabel = New System.Windows.Forms.Label()
        Me.SummerLabel = New System.Windows.Forms.Label()
        Me.SummerRadio = New System.Windows.Forms.RadioButton()
        Me.SpareLabel = New System.Windows.Forms.Label()
        Me.ConstructionGroup = New System.Windows.Forms.GroupBox()
        Me.ButtonPanel = New System.Windows.Forms.Panel()
        Me.GetAutoPanel = New System.Windows.Forms.Panel()
        Me.GetConfirmButton = New System.Windows.Forms.Button()
        Me.WattBox = New System.Windows.Forms.TextBox()
        Me.WattLabel = New System.Windows.Forms.Label()
        Me.WattGroup = New System.Windows.Forms.GroupBox()
        Me.ShadeCheck = New System.Windows.Forms.CheckBox()
        Me.HelpLink = New System.Windows.Forms.LinkLabel()
        Me.ShadeRadio = New System.Windows.Forms.RadioButton()
        Me.SeasonLabel = New System.Windows.Forms.Label()
        Me.ConstructionBoilerLabel = New System.Windows.Forms.Label()
        Me.SunRadio = New System.Windows.Forms.RadioButton()
        Me.SettingsGroup = New System.Windows.Forms.GroupBox()
        Me.RangeInfoText = New System.Windows.Forms.TextBox()
        Me.ProfileCombo = New System.Windows.Forms.ComboBox()
        Me.GetMainGroup.SuspendLayout()
        Me.GetFooterPanel.SuspendLayout()
        Me.GetTopPanel.SuspendLayout()
        Me.GetBottomPanel.SuspendLayout()
        Me.GetOptionsGroup2.SuspendLayout()
        Me.GetSettingsGroup.SuspendLayout()
        Me.GetAdvancedGroup.SuspendLayout()
        CType(Me.GetLevelSlider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetStatusGroup.SuspendLayout()
        Me.GetOutputGroup.SuspendLayout()
        Me.ResultGroup.SuspendLayout()
        Me.GetQuantityGroup.SuspendLayout()
        Me.GetSettingsGroup2.SuspendLayout()
        Me.InsulationGroup.SuspendLayout()
        Me.DensityGroup.SuspendLayout()
        Me.ChartGroup.SuspendLayout()
        Me.GetLayoutPanel.SuspendLayout()
        Me.ChartPanel.SuspendLayout()
        Me.FooterPanel.SuspendLayout()
        Me.SunGroup.SuspendLayout()
        Me.SunPanel.SuspendLayout()
        Me.GetContentPanel.SuspendLayout()
        Me.GetOptionsGroup.SuspendLayout()
        Me.ClimateGroup.SuspendLayout()
        Me.ClimatePanel.SuspendLayout()
        Me.GetManualPanel.SuspendLayout()
        Me.AreaGroup.SuspendLayout()
        Me.ConstructionGroup.SuspendLayout()
        Me.ButtonPanel.SuspendLayout()
        Me.GetAutoPanel.SuspendLayout()
        Me.WattGroup.SuspendLayout()
        Me.SettingsGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'GetMainGroup
        '
        Me.GetMainGroup.Controls.Add(Me.HiddenCombo)
        Me.GetMainGroup.Controls.Add(Me.GetFooterPanel)
        Me.GetMainGroup.Controls.Add(Me.GetFallbackRadio)
        Me.GetMainGroup.Controls.Add(Me.GetTopPanel)
        Me.GetMainGroup.Controls.Add(Me.GetBottomPanel)
        Me.GetMainGroup.Controls.Add(Me.GetOptionRadio)
        Me.GetMainGroup.Location = New System.Drawing.Point(720, 28)
        Me.GetMainGroup.Name = "GetMainGroup"
        Me.GetMainGroup.Size = New System.Drawing.Size(585, 168)
        Me.GetMainGroup.TabIndex = 10
        Me.GetMainGroup.TabStop = False
        Me.GetMainGroup.Text = "Bereitstellung Boiler Warmwasser"
        '
        'HiddenCombo
        '
        Me.HiddenCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.HiddenCombo.FormattingEnabled = True
        Me.HiddenCombo.Location = New System.Drawing.Point(337, 3)
        Me.HiddenCombo.Name = "HiddenCombo"
        Me.HiddenCombo.Size = New System.Drawing.Size(200, 21)
        Me.HiddenCombo.TabIndex = 52
        Me.HiddenCombo.Visible = False
        '
        'GetFooterPanel
        '
        Me.GetFooterPanel.Controls.Add(Me.GetCloseButton)
        Me.GetFooterPanel.Location = New System.Drawing.Point(194, 61)
        Me.GetFooterPanel.Name = "GetFooterPanel"
        Me.GetFooterPanel.Size = New System.Drawing.Size(212, 80)
        Me.GetFooterPanel.TabIndex = 21
        '
        'GetCloseButton
        '
        Me.GetCloseButton.BackColor = System.Drawing.SystemColors.Control
        Me.GetCloseButton.Location = New System.Drawing.Point(24, 10)
        Me.GetCloseButton.Name = "GetCloseButton"
        Me.GetCloseButton.Size = New System.Drawing.Size(167, 23)
        Me.GetCloseButton.TabIndex = 0
        Me.GetCloseButton.Text = "neuer Hersteller"
        Me.GetCloseButton.UseVisualStyleBackColor = False
        '
        'GetFallbackRadio
        '
        Me.GetFallbackRadio.AutoSize = True
        Me.GetFallbackRadio.Location = New System.Drawing.Point(200, 30)
        Me.GetFallbackRadio.Name = "GetFallbackRadio"
        Me.GetFallbackRadio.Size = New System.Drawing.Size(128, 17)
        Me.GetFallbackRadio.TabIndex = 13
        Me.GetFallbackRadio.TabStop = True
        Me.GetFallbackRadio.Text = "auswählen/eingeben"
        Me.GetFallbackRadio.UseVisualStyleBackColor = True
        '
        'GetTopPanel
        '
        Me.GetTopPanel.Controls.Add(Me.GetRangeCombo)
        Me.GetTopPanel.Controls.Add(Me.GetRangeLabel)
        Me.GetTopPanel.Controls.Add(Me.MasterLabel)
        Me.GetTopPanel.Controls.Add(Me.NewEntryLabel)
        Me.GetTopPanel.Controls.Add(Me.GetInputText)
        Me.GetTopPanel.Location = New System.Drawing.Point(412, 61)
        Me.GetTopPanel.Name = "GetTopPanel"
        Me.GetTopPanel.Size = New System.Drawing.Size(260, 80)
        Me.GetTopPanel.TabIndex = 19
        '
        'GetRangeCombo
        '
        Me.GetRangeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetRangeCombo.FormattingEnabled = True
        Me.GetRangeCombo.Location = New System.Drawing.Point(84, 12)
        Me.GetRangeCombo.Name = "GetRangeCombo"
        Me.GetRangeCombo.Size = New System.Drawing.Size(165, 21)
        Me.GetRangeCombo.TabIndex = 17
        '
        'GetRangeLabel
        '
        Me.GetRangeLabel.Location = New System.Drawing.Point(5, 15)
        Me.GetRangeLabel.Name = "GetRangeLabel"
        Me.GetRangeLabel.Size = New System.Drawing.Size(73, 13)
        Me.GetRangeLabel.TabIndex = 16
        Me.GetRangeLabel.Text = "Suchbegriff"
        Me.GetRangeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'MasterLabel
        '
        Me.MasterLabel.AutoSize = True
        Me.MasterLabel.Location = New System.Drawing.Point(210, 52)
        Me.MasterLabel.Name = "MasterLabel"
        Me.MasterLabel.Size = New System.Drawing.Size(39, 13)
        Me.MasterLabel.TabIndex = 9
        Me.MasterLabel.Text = "Master"
        '
        'NewEntryLabel
        '
        Me.NewEntryLabel.Location = New System.Drawing.Point(5, 52)
        Me.NewEntryLabel.Name = "NewEntryLabel"
        Me.NewEntryLabel.Size = New System.Drawing.Size(73, 13)
        Me.NewEntryLabel.TabIndex = 4
        Me.NewEntryLabel.Text = "new Manu"
        Me.NewEntryLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GetInputText
        '
        Me.GetInputText.BackColor = System.Drawing.Color.White
        Me.GetInputText.Location = New System.Drawing.Point(84, 49)
        Me.GetInputText.MaxLength = 12
        Me.GetInputText.Name = "GetInputText"
        Me.GetInputText.Size = New System.Drawing.Size(120, 20)
        Me.GetInputText.TabIndex = 21
        Me.GetInputText.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GetBottomPanel
        '
        Me.GetBottomPanel.Controls.Add(Me.RangeInfoText)
        Me.GetBottomPanel.Location = New System.Drawing.Point(6, 61)
        Me.GetBottomPanel.Name = "GetBottomPanel"
        Me.GetBottomPanel.Size = New System.Drawing.Size(181, 80)
        Me.GetBottomPanel.TabIndex = 18
        '
        'RangeInfoText
        '
        Me.RangeInfoText.Location = New System.Drawing.Point(3, 3)
        Me.RangeInfoText.Multiline = True
        Me.RangeInfoText.Name = "RangeInfoText"
        Me.RangeInfoText.Size = New System.Drawing.Size(175, 74)
        Me.RangeInfoText.TabIndex = 0
        '
        'GetOptionRadio
        '
        Me.GetOptionRadio.AutoSize = True
        Me.GetOptionRadio.Location = New System.Drawing.Point(412, 30)
        Me.GetOptionRadio.Name = "GetOptionRadio"
        Me.GetOptionRadio.Size = New System.Drawing.Size(167, 17)
        Me.GetOptionRadio.TabIndex = 20
        Me.GetOptionRadio.TabStop = True
        Me.GetOptionRadio.Text = "in Liste aufnehmen/ändern"
        Me.GetOptionRadio.UseVisualStyleBackColor = True
        '
        'GetHeaderLabel
        '
        Me.GetHeaderLabel.AutoSize = True
        Me.GetHeaderLabel.Location = New System.Drawing.Point(36, 35)
        Me.GetHeaderLabel.Name = "GetHeaderLabel"
        Me.GetHeaderLabel.Size = New System.Drawing.Size(66, 13)
        Me.GetHeaderLabel.TabIndex = 2
        Me.GetHeaderLabel.Text = "Hersteller *"
        '
        'GetPresetCombo
        '
        Me.GetPresetCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetPresetCombo.FormattingEnabled = True
        Me.GetPresetCombo.Location = New System.Drawing.Point(108, 32)
        Me.GetPresetCombo.Name = "GetPresetCombo"
        Me.GetPresetCombo.Size = New System.Drawing.Size(200, 21)
        Me.GetPresetCombo.TabIndex = 51
        '
        'GetPresetLabel
        '
        Me.GetPresetLabel.Location = New System.Drawing.Point(10, 7)
        Me.GetPresetLabel.Name = "GetPresetLabel"
        Me.GetPresetLabel.Size = New System.Drawing.Size(675, 26)
        Me.GetPresetLabel.TabIndex = 12
        Me.GetPresetLabel.Text = resources.GetString("Label26.Text")
        '
        'GetOptionsGroup2
        '
        Me.GetOptionsGroup2.Controls.Add(Me.GetUnitLabel2)
        Me.GetOptionsGroup2.Controls.Add(Me.GetPresetCombo)
        Me.GetOptionsGroup2.Controls.Add(Me.GetHeaderLabel)
        Me.GetOptionsGroup2.Controls.Add(Me.ProfileCombo)
        Me.GetOptionsGroup2.Location = New System.Drawing.Point(1099, 694)
        Me.GetOptionsGroup2.Name = "GetOptionsGroup2"
        Me.GetOptionsGroup2.Size = New System.Drawing.Size(55, 25)
        Me.GetOptionsGroup2.TabIndex = 50
        Me.GetOptionsGroup2.TabStop = False
        Me.GetOptionsGroup2.Text = "Rechengröße"
        Me.GetOptionsGroup2.Visible = False
        '
        'GetUnitLabel2
        '
        Me.GetUnitLabel2.AutoSize = True
        Me.GetUnitLabel2.Location = New System.Drawing.Point(29, 73)
        Me.GetUnitLabel2.Name = "GetUnitLabel2"
        Me.GetUnitLabel2.Size = New System.Drawing.Size(73, 13)
        Me.GetUnitLabel2.TabIndex = 6
        Me.GetUnitLabel2.Text = "Hersteller 2 *"
        '
        'ProfileCombo
        '
        Me.ProfileCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ProfileCombo.FormattingEnabled = True
        Me.ProfileCombo.Location = New System.Drawing.Point(108, 70)
        Me.ProfileCombo.Name = "ProfileCombo"
        Me.ProfileCombo.Size = New System.Drawing.Size(200, 21)
        Me.ProfileCombo.TabIndex = 52
        '
        'GetSettingsGroup
        '
        Me.GetSettingsGroup.Controls.Add(Me.GetValueCombo)
        Me.GetSettingsGroup.Location = New System.Drawing.Point(6, 79)
        Me.GetSettingsGroup.Name = "GetSettingsGroup"
        Me.GetSettingsGroup.Size = New System.Drawing.Size(394, 57)
        Me.GetSettingsGroup.TabIndex = 60
        Me.GetSettingsGroup.TabStop = False
        Me.GetSettingsGroup.Text = "Hersteller *"
        '
        'GetValueCombo
        '
        Me.GetValueCombo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.GetValueCombo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.GetValueCombo.FormattingEnabled = True
        Me.GetValueCombo.Location = New System.Drawing.Point(6, 19)
        Me.GetValueCombo.Name = "GetValueCombo"
        Me.GetValueCombo.Size = New System.Drawing.Size(382, 21)
        Me.GetValueCombo.TabIndex = 61
        '
        'GetModeCombo
        '
        Me.GetModeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetModeCombo.FormattingEnabled = True
        Me.GetModeCombo.Location = New System.Drawing.Point(6, 21)
        Me.GetModeCombo.Name = "GetModeCombo"
        Me.GetModeCombo.Size = New System.Drawing.Size(102, 21)
        Me.GetModeCombo.TabIndex = 62
        '
        'GetModeLabel
        '
        Me.GetModeLabel.Location = New System.Drawing.Point(131, 24)
        Me.GetModeLabel.Name = "GetModeLabel"
        Me.GetModeLabel.Size = New System.Drawing.Size(107, 13)
        Me.GetModeLabel.TabIndex = 6
        Me.GetModeLabel.Text = "KWK- Leistung *"
        Me.GetModeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GetModeLabel.Visible = False
        '
        'GetValueLabel
        '
        Me.GetValueLabel.AutoSize = True
        Me.GetValueLabel.Location = New System.Drawing.Point(197, 40)
        Me.GetValueLabel.Name = "GetValueLabel"
        Me.GetValueLabel.Size = New System.Drawing.Size(50, 13)
        Me.GetValueLabel.TabIndex = 2
        Me.GetValueLabel.Text = "Grundbetrag"
        Me.GetValueLabel.Visible = False
        '
        'GetApplyButton
        '
        Me.GetApplyButton.BackColor = System.Drawing.SystemColors.Control
        Me.GetApplyButton.Location = New System.Drawing.Point(3, 5)
        Me.GetApplyButton.Name = "GetApplyButton"
        Me.GetApplyButton.Size = New System.Drawing.Size(159, 23)
        Me.GetApplyButton.TabIndex = 70
        Me.GetApplyButton.Text = "Fernauslesung"
        Me.GetApplyButton.UseVisualStyleBackColor = False
        '
        'GetResetButton
        '
        Me.GetResetButton.BackColor = System.Drawing.SystemColors.Control
        Me.GetResetButton.Location = New System.Drawing.Point(168, 5)
        Me.GetResetButton.Name = "GetResetButton"
        Me.GetResetButton.Size = New System.Drawing.Size(159, 23)
        Me.GetResetButton.TabIndex = 71
        Me.GetResetButton.Text = "Berechnung Bio-Energie Output"
        Me.GetResetButton.UseVisualStyleBackColor = False
        '
        'GetAdvancedGroup
        '
        Me.GetAdvancedGroup.Controls.Add(Me.GetColdLabel)
        Me.GetAdvancedGroup.Controls.Add(Me.GetHeatLabel)
        Me.GetAdvancedGroup.Controls.Add(Me.GetFlowLabel)
        Me.GetAdvancedGroup.Controls.Add(Me.GetPressureLabel)
        Me.GetAdvancedGroup.Controls.Add(Me.GetLevelSlider)
        Me.GetAdvancedGroup.Controls.Add(Me.CostRadio)
        Me.GetAdvancedGroup.Controls.Add(Me.GetColdRadio)
        Me.GetAdvancedGroup.Controls.Add(Me.GetThresholdText)
        Me.GetAdvancedGroup.Controls.Add(Me.GetThresholdLabel)
        Me.GetAdvancedGroup.Location = New System.Drawing.Point(766, 413)
        Me.GetAdvancedGroup.Name = "GetAdvancedGroup"
        Me.GetAdvancedGroup.Size = New System.Drawing.Size(596, 130)
        Me.GetAdvancedGroup.TabIndex = 30
        Me.GetAdvancedGroup.TabStop = False
        Me.GetAdvancedGroup.Text = "Bereitstellung Stadtiche Heizung"
        '
        'GetColdLabel
        '
        Me.GetColdLabel.Location = New System.Drawing.Point(483, 103)
        Me.GetColdLabel.Name = "GetColdLabel"
        Me.GetColdLabel.Size = New System.Drawing.Size(56, 16)
        Me.GetColdLabel.TabIndex = 20
        Me.GetColdLabel.Text = "000"
        Me.GetColdLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GetHeatLabel
        '
        Me.GetHeatLabel.AutoSize = True
        Me.GetHeatLabel.Location = New System.Drawing.Point(545, 103)
        Me.GetHeatLabel.Name = "GetHeatLabel"
        Me.GetHeatLabel.Size = New System.Drawing.Size(24, 13)
        Me.GetHeatLabel.TabIndex = 19
        Me.GetHeatLabel.Text = "000"
        '
        'GetFlowLabel
        '
        Me.GetFlowLabel.AutoSize = True
        Me.GetFlowLabel.Location = New System.Drawing.Point(399, 103)
        Me.GetFlowLabel.Name = "GetFlowLabel"
        Me.GetFlowLabel.Size = New System.Drawing.Size(55, 13)
        Me.GetFlowLabel.TabIndex = 18
        Me.GetFlowLabel.Text = "0000.00"
        '
        'GetPressureLabel
        '
        Me.GetPressureLabel.Location = New System.Drawing.Point(593, 56)
        Me.GetPressureLabel.Name = "GetPressureLabel"
        Me.GetPressureLabel.Size = New System.Drawing.Size(38, 23)
        Me.GetPressureLabel.TabIndex = 17
        Me.GetPressureLabel.Text = "00"
        Me.GetPressureLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GetLevelSlider
        '
        Me.GetLevelSlider.AutoSize = False
        Me.GetLevelSlider.LargeChange = 10
        Me.GetLevelSlider.Location = New System.Drawing.Point(375, 53)
        Me.GetLevelSlider.Maximum = 100
        Me.GetLevelSlider.Name = "GetLevelSlider"
        Me.GetLevelSlider.Size = New System.Drawing.Size(212, 29)
        Me.GetLevelSlider.TabIndex = 41
        Me.GetLevelSlider.TickFrequency = 10
        '
        'CostRadio
        '
        Me.CostRadio.AutoSize = True
        Me.CostRadio.Location = New System.Drawing.Point(342, 30)
        Me.CostRadio.Name = "CostRadio"
        Me.CostRadio.Size = New System.Drawing.Size(93, 17)
        Me.CostRadio.TabIndex = 40
        Me.CostRadio.TabStop = True
        Me.CostRadio.Text = "Kostenangabe"
        Me.CostRadio.UseVisualStyleBackColor = True
        '
        'GetColdRadio
        '
        Me.GetColdRadio.AutoSize = True
        Me.GetColdRadio.Location = New System.Drawing.Point(39, 30)
        Me.GetColdRadio.Name = "GetColdRadio"
        Me.GetColdRadio.Size = New System.Drawing.Size(105, 17)
        Me.GetColdRadio.TabIndex = 31
        Me.GetColdRadio.TabStop = True
        Me.GetColdRadio.Text = "Deckungsgrad"
        Me.GetColdRadio.UseVisualStyleBackColor = True
        '
        'GetThresholdText
        '
        Me.GetThresholdText.BackColor = System.Drawing.Color.White
        Me.GetThresholdText.Location = New System.Drawing.Point(95, 53)
        Me.GetThresholdText.MaxLength = 12
        Me.GetThresholdText.Name = "GetThresholdText"
        Me.GetThresholdText.Size = New System.Drawing.Size(69, 20)
        Me.GetThresholdText.TabIndex = 32
        Me.GetThresholdText.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.GetThresholdText.Visible = False
        '
        'GetThresholdLabel
        '
        Me.GetThresholdLabel.AutoSize = True
        Me.GetThresholdLabel.Location = New System.Drawing.Point(170, 56)
        Me.GetThresholdLabel.Name = "GetThresholdLabel"
        Me.GetThresholdLabel.Size = New System.Drawing.Size(24, 13)
        Me.GetThresholdLabel.TabIndex = 10
        Me.GetThresholdLabel.Text = "000"
        Me.GetThresholdLabel.Visible = False
        '
        'GetStatusTooltip
        '
        Me.GetStatusTooltip.AutomaticDelay = 0
        '
        'GetStatusGroup
        '
        Me.GetStatusGroup.Controls.Add(Me.GetDurationLabel)
        Me.GetStatusGroup.Controls.Add(Me.GetValueLabel)
        Me.GetStatusGroup.Controls.Add(Me.GetDurationUnitLabel)
        Me.GetStatusGroup.Controls.Add(Me.GetNoteLabel2)
        Me.GetStatusGroup.Controls.Add(Me.GetStatusOneLabel)
        Me.GetStatusGroup.Controls.Add(Me.GetStatusTwoLabel)
        Me.GetStatusGroup.Controls.Add(Me.ConsumptionBox)
        Me.GetStatusGroup.Location = New System.Drawing.Point(406, 24)
        Me.GetStatusGroup.Name = "GetStatusGroup"
        Me.GetStatusGroup.Size = New System.Drawing.Size(262, 112)
        Me.GetStatusGroup.TabIndex = 50
        Me.GetStatusGroup.TabStop = False
        Me.GetStatusGroup.Text = "Rechengröße"
        '
        'GetDurationLabel
        '
        Me.GetDurationLabel.Location = New System.Drawing.Point(6, 87)
        Me.GetDurationLabel.Name = "GetDurationLabel"
        Me.GetDurationLabel.Size = New System.Drawing.Size(108, 13)
        Me.GetDurationLabel.TabIndex = 27
        Me.GetDurationLabel.Text = "Hersteller 2 *"
        Me.GetDurationLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GetDurationUnitLabel
        '
        Me.GetDurationUnitLabel.AutoSize = True
        Me.GetDurationUnitLabel.Location = New System.Drawing.Point(120, 87)
        Me.GetDurationUnitLabel.Name = "GetDurationUnitLabel"
        Me.GetDurationUnitLabel.Size = New System.Drawing.Size(45, 13)
        Me.GetDurationUnitLabel.TabIndex = 26
        Me.GetDurationUnitLabel.Text = "GetDurationUnitLabel"
        '
        'GetNoteLabel2
        '
        Me.GetNoteLabel2.Location = New System.Drawing.Point(7, 63)
        Me.GetNoteLabel2.Name = "GetNoteLabel2"
        Me.GetNoteLabel2.Size = New System.Drawing.Size(107, 13)
        Me.GetNoteLabel2.TabIndex = 25
        Me.GetNoteLabel2.Text = StringTable2.chy(643546740)
        Me.GetNoteLabel2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GetStatusOneLabel
        '
        Me.GetStatusOneLabel.AutoSize = True
        Me.GetStatusOneLabel.Location = New System.Drawing.Point(120, 63)
        Me.GetStatusOneLabel.Name = "GetStatusOneLabel"
        Me.GetStatusOneLabel.Size = New System.Drawing.Size(45, 13)
        Me.GetStatusOneLabel.TabIndex = 24
        Me.GetStatusOneLabel.Text = "GetStatusOneLabel"
        '
        'GetStatusTwoLabel
        '
        Me.GetStatusTwoLabel.Location = New System.Drawing.Point(3, 22)
        Me.GetStatusTwoLabel.Name = "GetStatusTwoLabel"
        Me.GetStatusTwoLabel.Size = New System.Drawing.Size(111, 13)
        Me.GetStatusTwoLabel.TabIndex = 22
        Me.GetStatusTwoLabel.Text = "Wasserverbrauch "
        Me.GetStatusTwoLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ConsumptionBox
        '
        Me.ConsumptionBox.BackColor = System.Drawing.Color.White
        Me.ConsumptionBox.Location = New System.Drawing.Point(120, 19)
        Me.ConsumptionBox.MaxLength = 5
        Me.ConsumptionBox.Name = "ConsumptionBox"
        Me.ConsumptionBox.Size = New System.Drawing.Size(67, 20)
        Me.ConsumptionBox.TabIndex = 51
        Me.ConsumptionBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GetOutputGroup
        '
        Me.GetOutputGroup.Controls.Add(Me.GetAutoRadio)
        Me.GetOutputGroup.Controls.Add(Me.ManualRadio)
        Me.GetOutputGroup.Controls.Add(Me.GetOutputText)
        Me.GetOutputGroup.Controls.Add(Me.GetOutputLabel)
        Me.GetOutputGroup.Location = New System.Drawing.Point(736, 313)
        Me.GetOutputGroup.Name = "GetOutputGroup"
        Me.GetOutputGroup.Size = New System.Drawing.Size(588, 58)
        Me.GetOutputGroup.TabIndex = 72
        Me.GetOutputGroup.TabStop = False
        Me.GetOutputGroup.Text = StringTable2.chy(643529596)
        '
        'GetAutoRadio
        '
        Me.GetAutoRadio.AutoSize = True
        Me.GetAutoRadio.Location = New System.Drawing.Point(39, 23)
        Me.GetAutoRadio.Name = "GetAutoRadio"
        Me.GetAutoRadio.Size = New System.Drawing.Size(173, 17)
        Me.GetAutoRadio.TabIndex = 16
        Me.GetAutoRadio.TabStop = True
        Me.GetAutoRadio.Text = StringTable2.chy(643531168)
        Me.GetAutoRadio.UseVisualStyleBackColor = True
        '
        'ManualRadio
        '
        Me.ManualRadio.Location = New System.Drawing.Point(342, 25)
        Me.ManualRadio.Name = "ManualRadio"
        Me.ManualRadio.Size = New System.Drawing.Size(148, 17)
        Me.ManualRadio.TabIndex = 15
        Me.ManualRadio.TabStop = True
        Me.ManualRadio.Text = StringTable2.chy(643530879)
        Me.ManualRadio.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ManualRadio.UseVisualStyleBackColor = True
        '
        'GetOutputText
        '
        Me.GetOutputText.BackColor = System.Drawing.Color.White
        Me.GetOutputText.Location = New System.Drawing.Point(496, 22)
        Me.GetOutputText.MaxLength = 12
        Me.GetOutputText.Name = "GetOutputText"
        Me.GetOutputText.Size = New System.Drawing.Size(57, 20)
        Me.GetOutputText.TabIndex = 17
        Me.GetOutputText.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GetOutputLabel
        '
        Me.GetOutputLabel.AutoSize = True
        Me.GetOutputLabel.Location = New System.Drawing.Point(560, 25)
        Me.GetOutputLabel.Name = "GetOutputLabel"
        Me.GetOutputLabel.Size = New System.Drawing.Size(27, 13)
        Me.GetOutputLabel.TabIndex = 13
        Me.GetOutputLabel.Text = StringTable2.chy(643530847)
        '
        'ResultGroup
        '
        Me.ResultGroup.Controls.Add(Me.GetQuantityGroup)
        Me.ResultGroup.Controls.Add(Me.GetSettingsGroup2)
        Me.ResultGroup.Controls.Add(Me.InsulationGroup)
        Me.ResultGroup.Controls.Add(Me.DensityGroup)
        Me.ResultGroup.Controls.Add(Me.ChartGroup)
        Me.ResultGroup.Controls.Add(Me.GetSettingsGroup)
        Me.ResultGroup.Controls.Add(Me.GetStatusGroup)
        Me.ResultGroup.Location = New System.Drawing.Point(10, 38)
        Me.ResultGroup.Name = "ResultGroup"
        Me.ResultGroup.Size = New System.Drawing.Size(675, 307)
        Me.ResultGroup.TabIndex = 73
        Me.ResultGroup.TabStop = False
        Me.ResultGroup.Text = StringTable2.chy(643529552)
        '
        'GetQuantityGroup
        '
        Me.GetQuantityGroup.Controls.Add(Me.GetSecondCheckBox)
        Me.GetQuantityGroup.Controls.Add(Me.GetThirdCheckBox)
        Me.GetQuantityGroup.Controls.Add(Me.GetCodeComboBox)
        Me.GetQuantityGroup.Controls.Add(Me.GetExtraCheckBox)
        Me.GetQuantityGroup.Location = New System.Drawing.Point(407, 197)
        Me.GetQuantityGroup.Name = "GetQuantityGroup"
        Me.GetQuantityGroup.Size = New System.Drawing.Size(262, 104)
        Me.GetQuantityGroup.TabIndex = 152
        Me.GetQuantityGroup.TabStop = False
        Me.GetQuantityGroup.Text = "Sonstiger Einsatz der solaren Energie "
        '
        'GetSecondCheckBox
        '
        Me.GetSecondCheckBox.Location = New System.Drawing.Point(148, 47)
        Me.GetSecondCheckBox.Name = "GetSecondCheckBox"
        Me.GetSecondCheckBox.Size = New System.Drawing.Size(107, 24)
        Me.GetSecondCheckBox.TabIndex = 153
        Me.GetSecondCheckBox.Text = "in Kalkulation"
        Me.GetSecondCheckBox.UseVisualStyleBackColor = True
        '
        'GetThirdCheckBox
        '
        Me.GetThirdCheckBox.Location = New System.Drawing.Point(6, 47)
        Me.GetThirdCheckBox.Name = "GetThirdCheckBox"
        Me.GetThirdCheckBox.Size = New System.Drawing.Size(133, 24)
        Me.GetThirdCheckBox.TabIndex = 152
        Me.GetThirdCheckBox.Text = "ohne Abrorber"
        Me.GetThirdCheckBox.UseVisualStyleBackColor = True
        '
        'GetCodeComboBox
        '
        Me.GetCodeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetCodeComboBox.FormattingEnabled = True
        Me.GetCodeComboBox.Location = New System.Drawing.Point(6, 23)
        Me.GetCodeComboBox.Name = "GetCodeComboBox"
        Me.GetCodeComboBox.Size = New System.Drawing.Size(136, 21)
        Me.GetCodeComboBox.TabIndex = 151
        '
        'GetExtraCheckBox
        '
        Me.GetExtraCheckBox.Location = New System.Drawing.Point(148, 21)
        Me.GetExtraCheckBox.Name = "GetExtraCheckBox"
        Me.GetExtraCheckBox.Size = New System.Drawing.Size(107, 24)
        Me.GetExtraCheckBox.TabIndex = 150
        Me.GetExtraCheckBox.Text = "in Kalkulation"
        Me.GetExtraCheckBox.UseVisualStyleBackColor = True
        '
        'GetSettingsGroup2
        '
        Me.GetSettingsGroup2.Controls.Add(Me.ProductComboBox)
        Me.GetSettingsGroup2.Location = New System.Drawing.Point(406, 142)
        Me.GetSettingsGroup2.Name = "GetSettingsGroup2"
        Me.GetSettingsGroup2.Size = New System.Drawing.Size(262, 49)
        Me.GetSettingsGroup2.TabIndex = 101
        Me.GetSettingsGroup2.TabStop = False
        Me.GetSettingsGroup2.Text = "Energiequelle"
        '
        'ProductComboBox
        '
        Me.ProductComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ProductComboBox.FormattingEnabled = True
        Me.ProductComboBox.Location = New System.Drawing.Point(7, 19)
        Me.ProductComboBox.Name = "ProductComboBox"
        Me.ProductComboBox.Size = New System.Drawing.Size(249, 21)
        Me.ProductComboBox.TabIndex = 62
        '
        'InsulationGroup
        '
        Me.InsulationGroup.Controls.Add(Me.GetNoteLabel)
        Me.InsulationGroup.Controls.Add(Me.CoolingCheck)
        Me.InsulationGroup.Controls.Add(Me.HeatingCheck)
        Me.InsulationGroup.Controls.Add(Me.TemperatureBox)
        Me.InsulationGroup.Controls.Add(Me.ValueLabel)
        Me.InsulationGroup.Controls.Add(Me.ValueUnitLabel)
        Me.InsulationGroup.Controls.Add(Me.NoteLabel)
        Me.InsulationGroup.Controls.Add(Me.HintLabel)
        Me.InsulationGroup.Controls.Add(Me.ResultBox)
        Me.InsulationGroup.Controls.Add(Me.DensityBox)
        Me.InsulationGroup.Location = New System.Drawing.Point(6, 197)
        Me.InsulationGroup.Name = "InsulationGroup"
        Me.InsulationGroup.Size = New System.Drawing.Size(394, 104)
        Me.InsulationGroup.TabIndex = 100
        Me.InsulationGroup.TabStop = False
        Me.InsulationGroup.Text = "Bohrung/Erschliessung"
        '
        'GetNoteLabel
        '
        Me.GetNoteLabel.Location = New System.Drawing.Point(6, 78)
        Me.GetNoteLabel.Name = "GetNoteLabel"
        Me.GetNoteLabel.Size = New System.Drawing.Size(129, 13)
        Me.GetNoteLabel.TabIndex = 152
        Me.GetNoteLabel.Text = "benötigte Bohrtiefe in m"
        Me.GetNoteLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CoolingCheck
        '
        Me.CoolingCheck.Location = New System.Drawing.Point(235, 73)
        Me.CoolingCheck.Name = "CoolingCheck"
        Me.CoolingCheck.Size = New System.Drawing.Size(150, 24)
        Me.CoolingCheck.TabIndex = 150
        Me.CoolingCheck.Text = "in Kalkulation"
        Me.CoolingCheck.UseVisualStyleBackColor = True
        '
        'HeatingCheck
        '
        Me.HeatingCheck.Location = New System.Drawing.Point(235, 47)
        Me.HeatingCheck.Name = "HeatingCheck"
        Me.HeatingCheck.Size = New System.Drawing.Size(153, 24)
        Me.HeatingCheck.TabIndex = 151
        Me.HeatingCheck.Text = "in Kalkulation"
        Me.HeatingCheck.UseVisualStyleBackColor = True
        '
        'TemperatureBox
        '
        Me.TemperatureBox.BackColor = System.Drawing.Color.White
        Me.TemperatureBox.Location = New System.Drawing.Point(141, 75)
        Me.TemperatureBox.MaxLength = 5
        Me.TemperatureBox.Name = "TemperatureBox"
        Me.TemperatureBox.Size = New System.Drawing.Size(67, 20)
        Me.TemperatureBox.TabIndex = 63
        Me.TemperatureBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ValueLabel
        '
        Me.ValueLabel.Location = New System.Drawing.Point(6, 52)
        Me.ValueLabel.Name = "ValueLabel"
        Me.ValueLabel.Size = New System.Drawing.Size(129, 13)
        Me.ValueLabel.TabIndex = 149
        Me.ValueLabel.Text = "Rücklauftemperatur in C°"
        Me.ValueLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ValueUnitLabel
        '
        Me.ValueUnitLabel.AutoSize = True
        Me.ValueUnitLabel.Location = New System.Drawing.Point(214, 52)
        Me.ValueUnitLabel.Name = "ValueUnitLabel"
        Me.ValueUnitLabel.Size = New System.Drawing.Size(15, 13)
        Me.ValueUnitLabel.TabIndex = 148
        Me.ValueUnitLabel.Text = StringTable2.chy(643529644)
        '
        'NoteLabel
        '
        Me.NoteLabel.Location = New System.Drawing.Point(6, 26)
        Me.NoteLabel.Name = "NoteLabel"
        Me.NoteLabel.Size = New System.Drawing.Size(129, 13)
        Me.NoteLabel.TabIndex = 146
        Me.NoteLabel.Text = "freie Vorlauftemperatur in C°"
        Me.NoteLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'HintLabel
        '
        Me.HintLabel.AutoSize = True
        Me.HintLabel.Location = New System.Drawing.Point(214, 26)
        Me.HintLabel.Name = "HintLabel"
        Me.HintLabel.Size = New System.Drawing.Size(18, 13)
        Me.HintLabel.TabIndex = 145
        Me.HintLabel.Text = "Ant"
        '
        'ResultBox
        '
        Me.ResultBox.BackColor = System.Drawing.Color.White
        Me.ResultBox.Location = New System.Drawing.Point(141, 49)
        Me.ResultBox.MaxLength = 5
        Me.ResultBox.Name = "ResultBox"
        Me.ResultBox.Size = New System.Drawing.Size(67, 20)
        Me.ResultBox.TabIndex = 147
        Me.ResultBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DensityBox
        '
        Me.DensityBox.BackColor = System.Drawing.Color.White
        Me.DensityBox.Location = New System.Drawing.Point(141, 23)
        Me.DensityBox.MaxLength = 5
        Me.DensityBox.Name = "DensityBox"
        Me.DensityBox.Size = New System.Drawing.Size(67, 20)
        Me.DensityBox.TabIndex = 63
        Me.DensityBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DensityGroup
        '
        Me.DensityGroup.Controls.Add(Me.InputBox)
        Me.DensityGroup.Location = New System.Drawing.Point(6, 24)
        Me.DensityGroup.Name = "DensityGroup"
        Me.DensityGroup.Size = New System.Drawing.Size(394, 49)
        Me.DensityGroup.TabIndex = 99
        Me.DensityGroup.TabStop = False
        Me.DensityGroup.Text = "Warmwasserbereitung"
        '
        'InputBox
        '
        Me.InputBox.BackColor = System.Drawing.Color.White
        Me.InputBox.Location = New System.Drawing.Point(6, 19)
        Me.InputBox.MaxLength = 140
        Me.InputBox.Name = "InputBox"
        Me.InputBox.Size = New System.Drawing.Size(382, 20)
        Me.InputBox.TabIndex = 0
        Me.InputBox.Text = "Verbrauchsdaten (nicht verarbeitet)"
        '
        'ChartGroup
        '
        Me.ChartGroup.Controls.Add(Me.GetLayoutPanel)
        Me.ChartGroup.Location = New System.Drawing.Point(6, 142)
        Me.ChartGroup.Name = "ChartGroup"
        Me.ChartGroup.Size = New System.Drawing.Size(394, 49)
        Me.ChartGroup.TabIndex = 76
        Me.ChartGroup.TabStop = False
        Me.ChartGroup.Text = "Speichergrösse Liter"
        '
        'GetLayoutPanel
        '
        Me.GetLayoutPanel.ColumnCount = 2
        Me.GetLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.GetLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 141.0!))
        Me.GetLayoutPanel.Controls.Add(Me.GetCancelButton, 1, 0)
        Me.GetLayoutPanel.Controls.Add(Me.MethodCombo, 0, 0)
        Me.GetLayoutPanel.Location = New System.Drawing.Point(6, 14)
        Me.GetLayoutPanel.Name = "GetLayoutPanel"
        Me.GetLayoutPanel.RowCount = 1
        Me.GetLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.GetLayoutPanel.Size = New System.Drawing.Size(382, 30)
        Me.GetLayoutPanel.TabIndex = 105
        '
        'GetCancelButton
        '
        Me.GetCancelButton.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetCancelButton.AutoSize = True
        Me.GetCancelButton.Image = ImageResources.CancelButtonImage()
        Me.GetCancelButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GetCancelButton.Location = New System.Drawing.Point(244, 3)
        Me.GetCancelButton.Name = "GetCancelButton"
        Me.GetCancelButton.Size = New System.Drawing.Size(135, 24)
        Me.GetCancelButton.TabIndex = 63
        Me.GetCancelButton.Text = "Heizstrom/Warmwasser "
        Me.GetCancelButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GetCancelButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.GetCancelButton.UseVisualStyleBackColor = True
        '
        'MethodCombo
        '
        Me.MethodCombo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MethodCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MethodCombo.FormattingEnabled = True
        Me.MethodCombo.Location = New System.Drawing.Point(3, 3)
        Me.MethodCombo.Name = "MethodCombo"
        Me.MethodCombo.Size = New System.Drawing.Size(235, 21)
        Me.MethodCombo.TabIndex = 62
        '
        'OutputGroup
        '
        Me.OutputGroup.Location = New System.Drawing.Point(746, 222)
        Me.OutputGroup.Name = "OutputGroup"
        Me.OutputGroup.Size = New System.Drawing.Size(394, 49)
        Me.OutputGroup.TabIndex = 77
        Me.OutputGroup.TabStop = False
        Me.OutputGroup.Text = "Bereitstellung Boiler"
        '
        'TitleLabel
        '
        Me.TitleLabel.Location = New System.Drawing.Point(966, 636)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(188, 13)
        Me.TitleLabel.TabIndex = 99
        Me.TitleLabel.Text = "Unt. Temperaturschwellwert °C "
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.TitleLabel.Visible = False
        '
        'DecimalsLabel
        '
        Me.DecimalsLabel.AutoSize = True
        Me.DecimalsLabel.Location = New System.Drawing.Point(943, 649)
        Me.DecimalsLabel.Name = "DecimalsLabel"
        Me.DecimalsLabel.Size = New System.Drawing.Size(72, 13)
        Me.DecimalsLabel.TabIndex = 98
        Me.DecimalsLabel.Text = "Dezimalstellen"
        Me.DecimalsLabel.Visible = False
        '
        'UnitCombo
        '
        Me.UnitCombo.BackColor = System.Drawing.Color.White
        Me.UnitCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.UnitCombo.FormattingEnabled = True
        Me.UnitCombo.Location = New System.Drawing.Point(1160, 632)
        Me.UnitCombo.Name = "UnitCombo"
        Me.UnitCombo.Size = New System.Drawing.Size(53, 21)
        Me.UnitCombo.TabIndex = 1
        Me.UnitCombo.Visible = False
        '
        'ChartPanel
        '
        Me.ChartPanel.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ChartPanel.Controls.Add(Me.GetApplyButton)
        Me.ChartPanel.Controls.Add(Me.GetResetButton)
        Me.ChartPanel.Location = New System.Drawing.Point(167, 775)
        Me.ChartPanel.Name = "ChartPanel"
        Me.ChartPanel.Size = New System.Drawing.Size(334, 37)
        Me.ChartPanel.TabIndex = 74
        '
        'FooterPanel
        '
        Me.FooterPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FooterPanel.Controls.Add(Me.GetFlagCheckBox)
        Me.FooterPanel.Controls.Add(Me.GetTotalLabel)
        Me.FooterPanel.Controls.Add(Me.OutputGroup)
        Me.FooterPanel.Controls.Add(Me.GetPriceLabel)
        Me.FooterPanel.Controls.Add(Me.SunGroup)
        Me.FooterPanel.Controls.Add(Me.ClimateGroup)
        Me.FooterPanel.Controls.Add(Me.SpareLabel)
        Me.FooterPanel.Controls.Add(Me.ConstructionGroup)
        Me.FooterPanel.Controls.Add(Me.TitleLabel)
        Me.FooterPanel.Controls.Add(Me.DecimalsLabel)
        Me.FooterPanel.Controls.Add(Me.UnitCombo)
        Me.FooterPanel.Controls.Add(Me.SettingsGroup)
        Me.FooterPanel.Controls.Add(Me.ChartPanel)
        Me.FooterPanel.Controls.Add(Me.ResultGroup)
        Me.FooterPanel.Controls.Add(Me.GetOutputGroup)
        Me.FooterPanel.Controls.Add(Me.GetAdvancedGroup)
        Me.FooterPanel.Controls.Add(Me.GetOptionsGroup2)
        Me.FooterPanel.Controls.Add(Me.GetPresetLabel)
        Me.FooterPanel.Controls.Add(Me.GetMainGroup)
        Me.FooterPanel.Location = New System.Drawing.Point(5, 6)
        Me.FooterPanel.Name = "FooterPanel"
        Me.FooterPanel.Size = New System.Drawing.Size(695, 814)
        Me.FooterPanel.TabIndex = 75
        '
        'GetFlagCheckBox
        '
        Me.GetFlagCheckBox.AutoSize = True
        Me.GetFlagCheckBox.Location = New System.Drawing.Point(539, 783)
        Me.GetFlagCheckBox.Name = "GetFlagCheckBox"
        Me.GetFlagCheckBox.Size = New System.Drawing.Size(76, 17)
        Me.GetFlagCheckBox.TabIndex = 105
        Me.GetFlagCheckBox.Text = "Elektroheiz"
        Me.GetFlagCheckBox.UseVisualStyleBackColor = True
        Me.GetFlagCheckBox.Visible = False
        '
        'GetTotalLabel
        '
        Me.GetTotalLabel.AutoSize = True
        Me.GetTotalLabel.Location = New System.Drawing.Point(7, 790)
        Me.GetTotalLabel.Name = "GetTotalLabel"
        Me.GetTotalLabel.Size = New System.Drawing.Size(45, 13)
        Me.GetTotalLabel.TabIndex = 104
        Me.GetTotalLabel.Text = "GetTotalLabel"
        Me.GetTotalLabel.Visible = False
        '
        'GetPriceLabel
        '
        Me.GetPriceLabel.AutoSize = True
        Me.GetPriceLabel.Location = New System.Drawing.Point(649, 790)
        Me.GetPriceLabel.Name = "GetPriceLabel"
        Me.GetPriceLabel.Size = New System.Drawing.Size(45, 13)
        Me.GetPriceLabel.TabIndex = 103
        Me.GetPriceLabel.Text = "GetPriceLabel"
        Me.GetPriceLabel.Visible = False
        '
        'SunGroup
        '
        Me.SunGroup.Controls.Add(Me.SunPanel)
        Me.SunGroup.Location = New System.Drawing.Point(10, 657)
        Me.SunGroup.Name = "SunGroup"
        Me.SunGroup.Size = New System.Drawing.Size(675, 107)
        Me.SunGroup.TabIndex = 102
        Me.SunGroup.TabStop = False
        Me.SunGroup.Text = "Solarkollektoren"
        '
        'SunPanel
        '
        Me.SunPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SunPanel.Controls.Add(Me.GetManualRadioButton)
        Me.SunPanel.Controls.Add(Me.GetContentPanel)
        Me.SunPanel.Controls.Add(Me.GetOptionsGroup)
        Me.SunPanel.Controls.Add(Me.GetModeRadioButton)
        Me.SunPanel.Controls.Add(Me.SunCircuitLabel)
        Me.SunPanel.Controls.Add(Me.GetTitleLabel)
        Me.SunPanel.Controls.Add(Me.GetSecondModeRadio)
        Me.SunPanel.Location = New System.Drawing.Point(6, 19)
        Me.SunPanel.Name = "SunPanel"
        Me.SunPanel.Size = New System.Drawing.Size(662, 82)
        Me.SunPanel.TabIndex = 0
        '
        'GetManualRadioButton
        '
        Me.GetManualRadioButton.Location = New System.Drawing.Point(406, 3)
        Me.GetManualRadioButton.Name = "GetManualRadioButton"
        Me.GetManualRadioButton.Size = New System.Drawing.Size(205, 24)
        Me.GetManualRadioButton.TabIndex = 24
        Me.GetManualRadioButton.TabStop = True
        Me.GetManualRadioButton.Text = "Wasser Wärmetauscher"
        Me.GetManualRadioButton.UseVisualStyleBackColor = True
        '
        'GetContentPanel
        '
        Me.GetContentPanel.Controls.Add(Me.SunBox)
        Me.GetContentPanel.Controls.Add(Me.SunLabel)
        Me.GetContentPanel.Location = New System.Drawing.Point(202, 22)
        Me.GetContentPanel.Name = "GetContentPanel"
        Me.GetContentPanel.Size = New System.Drawing.Size(179, 59)
        Me.GetContentPanel.TabIndex = 23
        '
        'SunBox
        '
        Me.SunBox.BackColor = System.Drawing.Color.White
        Me.SunBox.Location = New System.Drawing.Point(15, 8)
        Me.SunBox.MaxLength = 11
        Me.SunBox.Name = "SunBox"
        Me.SunBox.Size = New System.Drawing.Size(109, 20)
        Me.SunBox.TabIndex = 12
        Me.SunBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SunLabel
        '
        Me.SunLabel.AutoSize = True
        Me.SunLabel.Location = New System.Drawing.Point(130, 11)
        Me.SunLabel.Name = "SunLabel"
        Me.SunLabel.Size = New System.Drawing.Size(41, 13)
        Me.SunLabel.TabIndex = 8
        Me.SunLabel.Text = "Stadtw"
        '
        'GetOptionsGroup
        '
        Me.GetOptionsGroup.Controls.Add(Me.GetEnableCheckBox)
        Me.GetOptionsGroup.Controls.Add(Me.GetHelpLink)
        Me.GetOptionsGroup.Location = New System.Drawing.Point(625, 47)
        Me.GetOptionsGroup.Name = "GetOptionsGroup"
        Me.GetOptionsGroup.Size = New System.Drawing.Size(31, 29)
        Me.GetOptionsGroup.TabIndex = 21
        Me.GetOptionsGroup.TabStop = False
        Me.GetOptionsGroup.Text = "Absorber/Kollektor 2"
        Me.GetOptionsGroup.Visible = False
        '
        'GetEnableCheckBox
        '
        Me.GetEnableCheckBox.Location = New System.Drawing.Point(6, 16)
        Me.GetEnableCheckBox.Name = "GetEnableCheckBox"
        Me.GetEnableCheckBox.Size = New System.Drawing.Size(128, 24)
        Me.GetEnableCheckBox.TabIndex = 152
        Me.GetEnableCheckBox.Text = "in Kalkulation"
        Me.GetEnableCheckBox.UseVisualStyleBackColor = True
        '
        'GetHelpLink
        '
        Me.GetHelpLink.Location = New System.Drawing.Point(6, 43)
        Me.GetHelpLink.Name = "GetHelpLink"
        Me.GetHelpLink.Size = New System.Drawing.Size(244, 27)
        Me.GetHelpLink.TabIndex = 20
        Me.GetHelpLink.TabStop = True
        Me.GetHelpLink.Text = "001 EL Heizung/Kessel zum Auffüllen Grundwasser Steuerung  mit thermostatischem Fü" & _
    "hler"
        '
        'GetModeRadioButton
        '
        Me.GetModeRadioButton.Location = New System.Drawing.Point(202, 3)
        Me.GetModeRadioButton.Name = "GetModeRadioButton"
        Me.GetModeRadioButton.Size = New System.Drawing.Size(104, 24)
        Me.GetModeRadioButton.TabIndex = 19
        Me.GetModeRadioButton.TabStop = True
        Me.GetModeRadioButton.Text = "zu den Bädern"
        Me.GetModeRadioButton.UseVisualStyleBackColor = True
        '
        'SunCircuitLabel
        '
        Me.SunCircuitLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SunCircuitLabel.Location = New System.Drawing.Point(3, 61)
        Me.SunCircuitLabel.Name = "SunCircuitLabel"
        Me.SunCircuitLabel.Size = New System.Drawing.Size(84, 13)
        Me.SunCircuitLabel.TabIndex = 18
        Me.SunCircuitLabel.Text = "Heizkreis * ---->"
        Me.SunCircuitLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GetTitleLabel
        '
        Me.GetTitleLabel.AutoSize = True
        Me.GetTitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTitleLabel.Location = New System.Drawing.Point(89, 61)
        Me.GetTitleLabel.Name = "GetTitleLabel"
        Me.GetTitleLabel.Size = New System.Drawing.Size(46, 13)
        Me.GetTitleLabel.TabIndex = 17
        Me.GetTitleLabel.Text = "Stadtw"
        '
        'GetSecondModeRadio
        '
        Me.GetSecondModeRadio.Location = New System.Drawing.Point(6, 3)
        Me.GetSecondModeRadio.Name = "GetSecondModeRadio"
        Me.GetSecondModeRadio.Size = New System.Drawing.Size(205, 24)
        Me.GetSecondModeRadio.TabIndex = 0
        Me.GetSecondModeRadio.TabStop = True
        Me.GetSecondModeRadio.Text = "in Kalkulation"
        Me.GetSecondModeRadio.UseVisualStyleBackColor = True
        '
        'ClimateGroup
        '
        Me.ClimateGroup.Controls.Add(Me.ClimatePanel)
        Me.ClimateGroup.Location = New System.Drawing.Point(10, 544)
        Me.ClimateGroup.Name = "ClimateGroup"
        Me.ClimateGroup.Size = New System.Drawing.Size(675, 107)
        Me.ClimateGroup.TabIndex = 101
        Me.ClimateGroup.TabStop = False
        Me.ClimateGroup.Text = "Heizstrom mit Warmwasser"
        '
        'ClimatePanel
        '
        Me.ClimatePanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ClimatePanel.Controls.Add(Me.GetManualPanel)
        Me.ClimatePanel.Controls.Add(Me.AreaGroup)
        Me.ClimatePanel.Controls.Add(Me.WinterRadio)
        Me.ClimatePanel.Controls.Add(Me.WinterLabel)
        Me.ClimatePanel.Controls.Add(Me.SummerLabel)
        Me.ClimatePanel.Controls.Add(Me.SummerRadio)
        Me.ClimatePanel.Location = New System.Drawing.Point(6, 19)
        Me.ClimatePanel.Name = "ClimatePanel"
        Me.ClimatePanel.Size = New System.Drawing.Size(662, 82)
        Me.ClimatePanel.TabIndex = 0
        '
        'GetManualPanel
        '
        Me.GetManualPanel.Controls.Add(Me.GetUnitLabel)
        Me.GetManualPanel.Controls.Add(Me.AreaBox)
        Me.GetManualPanel.Location = New System.Drawing.Point(202, 22)
        Me.GetManualPanel.Name = "GetManualPanel"
        Me.GetManualPanel.Size = New System.Drawing.Size(177, 60)
        Me.GetManualPanel.TabIndex = 24
        '
        'GetUnitLabel
        '
        Me.GetUnitLabel.AutoSize = True
        Me.GetUnitLabel.Location = New System.Drawing.Point(130, 11)
        Me.GetUnitLabel.Name = "GetUnitLabel"
        Me.GetUnitLabel.Size = New System.Drawing.Size(41, 13)
        Me.GetUnitLabel.TabIndex = 23
        Me.GetUnitLabel.Text = "Stadtw"
        '
        'AreaBox
        '
        Me.AreaBox.BackColor = System.Drawing.Color.White
        Me.AreaBox.Location = New System.Drawing.Point(15, 8)
        Me.AreaBox.MaxLength = 11
        Me.AreaBox.Name = "AreaBox"
        Me.AreaBox.Size = New System.Drawing.Size(109, 20)
        Me.AreaBox.TabIndex = 12
        Me.AreaBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'AreaGroup
        '
        Me.AreaGroup.Controls.Add(Me.InsulatedCheck)
        Me.AreaGroup.Controls.Add(Me.AreaLink)
        Me.AreaGroup.Location = New System.Drawing.Point(400, 3)
        Me.AreaGroup.Name = "AreaGroup"
        Me.AreaGroup.Size = New System.Drawing.Size(256, 73)
        Me.AreaGroup.TabIndex = 21
        Me.AreaGroup.TabStop = False
        Me.AreaGroup.Text = "Absorber/Kollektor 2"
        '
        'InsulatedCheck
        '
        Me.InsulatedCheck.Location = New System.Drawing.Point(6, 16)
        Me.InsulatedCheck.Name = "InsulatedCheck"
        Me.InsulatedCheck.Size = New System.Drawing.Size(128, 24)
        Me.InsulatedCheck.TabIndex = 152
        Me.InsulatedCheck.Text = "in Kalkulation"
        Me.InsulatedCheck.UseVisualStyleBackColor = True
        '
        'AreaLink
        '
        Me.AreaLink.Location = New System.Drawing.Point(6, 43)
        Me.AreaLink.Name = "AreaLink"
        Me.AreaLink.Size = New System.Drawing.Size(244, 27)
        Me.AreaLink.TabIndex = 20
        Me.AreaLink.TabStop = True
        Me.AreaLink.Text = "001 EL Heizung/Kessel mit thermischen Fühler"
        '
        'WinterRadio
        '
        Me.WinterRadio.Location = New System.Drawing.Point(202, 3)
        Me.WinterRadio.Name = "WinterRadio"
        Me.WinterRadio.Size = New System.Drawing.Size(104, 24)
        Me.WinterRadio.TabIndex = 19
        Me.WinterRadio.TabStop = True
        Me.WinterRadio.Text = "zu den Bädern"
        Me.WinterRadio.UseVisualStyleBackColor = True
        '
        'WinterLabel
        '
        Me.WinterLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WinterLabel.Location = New System.Drawing.Point(3, 61)
        Me.WinterLabel.Name = "WinterLabel"
        Me.WinterLabel.Size = New System.Drawing.Size(84, 13)
        Me.WinterLabel.TabIndex = 18
        Me.WinterLabel.Text = "Heizkreis * ---->"
        Me.WinterLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'SummerLabel
        '
        Me.SummerLabel.AutoSize = True
        Me.SummerLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SummerLabel.Location = New System.Drawing.Point(93, 61)
        Me.SummerLabel.Name = "SummerLabel"
        Me.SummerLabel.Size = New System.Drawing.Size(46, 13)
        Me.SummerLabel.TabIndex = 17
        Me.SummerLabel.Text = "Stadtw"
        '
        'SummerRadio
        '
        Me.SummerRadio.Location = New System.Drawing.Point(6, 3)
        Me.SummerRadio.Name = "SummerRadio"
        Me.SummerRadio.Size = New System.Drawing.Size(205, 24)
        Me.SummerRadio.TabIndex = 0
        Me.SummerRadio.TabStop = True
        Me.SummerRadio.Text = "in Kalkulation"
        Me.SummerRadio.UseVisualStyleBackColor = True
        '
        'SpareLabel
        '
        Me.SpareLabel.AutoSize = True
        Me.SpareLabel.Location = New System.Drawing.Point(858, 667)
        Me.SpareLabel.Name = "SpareLabel"
        Me.SpareLabel.Size = New System.Drawing.Size(41, 13)
        Me.SpareLabel.TabIndex = 8
        Me.SpareLabel.Text = "Stadtw"
        '
        'ConstructionGroup
        '
        Me.ConstructionGroup.Controls.Add(Me.ButtonPanel)
        Me.ConstructionGroup.Location = New System.Drawing.Point(10, 375)
        Me.ConstructionGroup.Name = "ConstructionGroup"
        Me.ConstructionGroup.Size = New System.Drawing.Size(675, 163)
        Me.ConstructionGroup.TabIndex = 100
        Me.ConstructionGroup.TabStop = False
        Me.ConstructionGroup.Text = "Solarsystem"
        '
        'ButtonPanel
        '
        Me.ButtonPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPanel.Controls.Add(Me.GetAutoPanel)
        Me.ButtonPanel.Controls.Add(Me.WattGroup)
        Me.ButtonPanel.Controls.Add(Me.ShadeRadio)
        Me.ButtonPanel.Controls.Add(Me.SeasonLabel)
        Me.ButtonPanel.Controls.Add(Me.ConstructionBoilerLabel)
        Me.ButtonPanel.Controls.Add(Me.SunRadio)
        Me.ButtonPanel.Location = New System.Drawing.Point(6, 19)
        Me.ButtonPanel.Name = "ButtonPanel"
        Me.ButtonPanel.Size = New System.Drawing.Size(662, 138)
        Me.ButtonPanel.TabIndex = 0
        '
        'GetAutoPanel
        '
        Me.GetAutoPanel.Controls.Add(Me.GetConfirmButton)
        Me.GetAutoPanel.Controls.Add(Me.WattBox)
        Me.GetAutoPanel.Controls.Add(Me.WattLabel)
        Me.GetAutoPanel.Location = New System.Drawing.Point(196, 22)
        Me.GetAutoPanel.Name = "GetAutoPanel"
        Me.GetAutoPanel.Size = New System.Drawing.Size(177, 108)
        Me.GetAutoPanel.TabIndex = 24
        '
        'GetConfirmButton
        '
        Me.GetConfirmButton.BackColor = System.Drawing.SystemColors.Control
        Me.GetConfirmButton.Location = New System.Drawing.Point(15, 34)
        Me.GetConfirmButton.Name = "GetConfirmButton"
        Me.GetConfirmButton.Size = New System.Drawing.Size(148, 23)
        Me.GetConfirmButton.TabIndex = 24
        Me.GetConfirmButton.Text = "Heizkreis über Boiler"
        Me.GetConfirmButton.UseVisualStyleBackColor = False
        '
        'WattBox
        '
        Me.WattBox.BackColor = System.Drawing.Color.White
        Me.WattBox.Location = New System.Drawing.Point(15, 8)
        Me.WattBox.MaxLength = 11
        Me.WattBox.Name = "WattBox"
        Me.WattBox.Size = New System.Drawing.Size(109, 20)
        Me.WattBox.TabIndex = 12
        Me.WattBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'WattLabel
        '
        Me.WattLabel.AutoSize = True
        Me.WattLabel.Location = New System.Drawing.Point(130, 11)
        Me.WattLabel.Name = "WattLabel"
        Me.WattLabel.Size = New System.Drawing.Size(41, 13)
        Me.WattLabel.TabIndex = 8
        Me.WattLabel.Text = "Stadtw"
        '
        'WattGroup
        '
        Me.WattGroup.Controls.Add(Me.ShadeCheck)
        Me.WattGroup.Controls.Add(Me.HelpLink)
        Me.WattGroup.Location = New System.Drawing.Point(400, 3)
        Me.WattGroup.Name = "WattGroup"
        Me.WattGroup.Size = New System.Drawing.Size(256, 127)
        Me.WattGroup.TabIndex = 21
        Me.WattGroup.TabStop = False
        Me.WattGroup.Text = "Absorber/Kollektor 2"
        '
        'ShadeCheck
        '
        Me.ShadeCheck.Location = New System.Drawing.Point(6, 16)
        Me.ShadeCheck.Name = "ShadeCheck"
        Me.ShadeCheck.Size = New System.Drawing.Size(128, 24)
        Me.ShadeCheck.TabIndex = 152
        Me.ShadeCheck.Text = "in Kalkulation"
        Me.ShadeCheck.UseVisualStyleBackColor = True
        '
        'HelpLink
        '
        Me.HelpLink.Location = New System.Drawing.Point(6, 43)
        Me.HelpLink.Name = "HelpLink"
        Me.HelpLink.Size = New System.Drawing.Size(244, 79)
        Me.HelpLink.TabIndex = 20
        Me.HelpLink.TabStop = True
        Me.HelpLink.Text = "Heizkreis über bestehenden Boiler"
        '
        'ShadeRadio
        '
        Me.ShadeRadio.Location = New System.Drawing.Point(196, 3)
        Me.ShadeRadio.Name = "ShadeRadio"
        Me.ShadeRadio.Size = New System.Drawing.Size(104, 24)
        Me.ShadeRadio.TabIndex = 19
        Me.ShadeRadio.TabStop = True
        Me.ShadeRadio.Text = "zu den Bädern"
        Me.ShadeRadio.UseVisualStyleBackColor = True
        '
        'SeasonLabel
        '
        Me.SeasonLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SeasonLabel.Location = New System.Drawing.Point(3, 61)
        Me.SeasonLabel.Name = "SeasonLabel"
        Me.SeasonLabel.Size = New System.Drawing.Size(84, 13)
        Me.SeasonLabel.TabIndex = 18
        Me.SeasonLabel.Text = "Heizkreis * ---->"
        Me.SeasonLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ConstructionBoilerLabel
        '
        Me.ConstructionBoilerLabel.AutoSize = True
        Me.ConstructionBoilerLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConstructionBoilerLabel.Location = New System.Drawing.Point(93, 61)
        Me.ConstructionBoilerLabel.Name = "ConstructionBoilerLabel"
        Me.ConstructionBoilerLabel.Size = New System.Drawing.Size(46, 13)
        Me.ConstructionBoilerLabel.TabIndex = 17
        Me.ConstructionBoilerLabel.Text = "Stadtw"
        '
        'SunRadio
        '
        Me.SunRadio.Location = New System.Drawing.Point(6, 3)
        Me.SunRadio.Name = "SunRadio"
        Me.SunRadio.Size = New System.Drawing.Size(202, 24)
        Me.SunRadio.TabIndex = 0
        Me.SunRadio.TabStop = True
        Me.SunRadio.Text = "in Kalkulation"
        Me.SunRadio.UseVisualStyleBackColor = True
        '
        'SettingsGroup
        '
        Me.SettingsGroup.Controls.Add(Me.GetModeCombo)
        Me.SettingsGroup.Controls.Add(Me.GetModeLabel)
        Me.SettingsGroup.Location = New System.Drawing.Point(746, 570)
        Me.SettingsGroup.Name = "SettingsGroup"
        Me.SettingsGroup.Size = New System.Drawing.Size(398, 49)
        Me.SettingsGroup.TabIndex = 75
        Me.SettingsGroup.TabStop = False
        Me.SettingsGroup.Text = "SettingsGroup"
        Me.SettingsGroup.Visible = False
        '
        'FWaermeSynth
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(704, 825)
        Me.Controls.Add(Me.FooterPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FWaermeSynth"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Wärmesynthese"
        Me.GetMainGroup.ResumeLayout(False)
        Me.GetMainGroup.PerformLayout()
        Me.GetFooterPanel.ResumeLayout(False)
        Me.GetTopPanel.ResumeLayout(False)
        Me.GetTopPanel.PerformLayout()
        Me.GetBottomPanel.ResumeLayout(False)
        Me.GetBottomPanel.PerformLayout()
        Me.GetOptionsGroup2.ResumeLayout(False)
        Me.GetOptionsGroup2.PerformLayout()
        Me.GetSettingsGroup.ResumeLayout(False)
        Me.GetAdvancedGroup.ResumeLayout(False)
        Me.GetAdvancedGroup.PerformLayout()
        CType(Me.GetLevelSlider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetStatusGroup.ResumeLayout(False)
        Me.GetStatusGroup.PerformLayout()
        Me.GetOutputGroup.ResumeLayout(False)
        Me.GetOutputGroup.PerformLayout()
        Me.ResultGroup.ResumeLayout(False)
        Me.GetQuantityGroup.ResumeLayout(False)
        Me.GetSettingsGroup2.ResumeLayout(False)
        Me.InsulationGroup.ResumeLayout(False)
        Me.InsulationGroup.PerformLayout()
        Me.DensityGroup.ResumeLayout(False)
        Me.DensityGroup.PerformLayout()
        Me.ChartGroup.ResumeLayout(False)
        Me.GetLayoutPanel.ResumeLayout(False)
        Me.GetLayoutPanel.PerformLayout()
        Me.ChartPanel.ResumeLayout(False)
        Me.FooterPanel.ResumeLayout(False)
        Me.FooterPanel.PerformLayout()
        Me.SunGroup.ResumeLayout(False)
        Me.SunPanel.ResumeLayout(False)
        Me.SunPanel.PerformLayout()
        Me.GetContentPanel.ResumeLayout(False)
        Me.GetContentPanel.PerformLayout()
        Me.GetOptionsGroup.ResumeLayout(False)
        Me.ClimateGroup.ResumeLayout(False)
        Me.ClimatePanel.ResumeLayout(False)
        Me.ClimatePanel.PerformLayout()
        Me.GetManualPanel.ResumeLayout(False)
        Me.GetManualPanel.PerformLayout()
        Me.AreaGroup.ResumeLayout(False)
        Me.ConstructionGroup.ResumeLayout(False)
        Me.ButtonPanel.ResumeLayout(False)
        Me.ButtonPanel.PerformLayout()
        Me.GetAutoPanel.ResumeLayout(False)
        Me.GetAutoPanel.PerformLayout()
        Me.WattGroup.ResumeLayout(False)
        Me.SettingsGroup.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GetMainGroup As System.Windows.Forms.GroupBox
    Friend WithEvents HiddenCombo As System.Windows.Forms.ComboBox
    Friend WithEvents GetFooterPanel As System.Windows.Forms.Panel
    Friend WithEvents GetCloseButton As System.Windows.Forms.Button
    Friend WithEvents GetFallbackRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GetTopPanel As System.Windows.Forms.Panel
    Friend WithEvents GetRangeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents GetRangeLabel As System.Windows.Forms.Label
    Friend WithEvents MasterLabel As System.Windows.Forms.Label
    Friend WithEvents NewEntryLabel As System.Windows.Forms.Label
    Friend WithEvents GetInputText As System.Windows.Forms.TextBox
    Friend WithEvents GetBottomPanel As System.Windows.Forms.Panel
    Friend WithEvents GetOptionRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GetHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents GetPresetCombo As System.Windows.Forms.ComboBox
    Friend WithEvents GetPresetLabel As System.Windows.Forms.Label
    Friend WithEvents GetOptionsGroup2 As System.Windows.Forms.GroupBox
    Friend WithEvents GetUnitLabel2 As System.Windows.Forms.Label
    Friend WithEvents GetSettingsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents GetValueCombo As System.Windows.Forms.ComboBox
    Friend WithEvents GetModeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents GetModeLabel As System.Windows.Forms.Label
    Friend WithEvents GetValueLabel As System.Windows.Forms.Label
    Friend WithEvents GetApplyButton As System.Windows.Forms.Button
    Friend WithEvents GetResetButton As System.Windows.Forms.Button
    Friend WithEvents HelpTooltip As System.Windows.Forms.ToolTip
    Friend WithEvents GetAdvancedGroup As System.Windows.Forms.GroupBox
    Friend WithEvents GetColdLabel As System.Windows.Forms.Label
    Friend WithEvents GetHeatLabel As System.Windows.Forms.Label
    Friend WithEvents GetFlowLabel As System.Windows.Forms.Label
    Friend WithEvents GetPressureLabel As System.Windows.Forms.Label
    Friend WithEvents GetLevelSlider As System.Windows.Forms.TrackBar
    Friend WithEvents CostRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GetColdRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GetThresholdText As System.Windows.Forms.TextBox
    Friend WithEvents GetThresholdLabel As System.Windows.Forms.Label
    Friend WithEvents GetStatusTooltip As System.Windows.Forms.ToolTip
    Friend WithEvents GetStatusGroup As System.Windows.Forms.GroupBox
    Friend WithEvents GetDurationLabel As System.Windows.Forms.Label
    Friend WithEvents GetDurationUnitLabel As System.Windows.Forms.Label
    Friend WithEvents GetNoteLabel2 As System.Windows.Forms.Label
    Friend WithEvents GetStatusOneLabel As System.Windows.Forms.Label
    Friend WithEvents GetStatusTwoLabel As System.Windows.Forms.Label
    Friend WithEvents ConsumptionBox As System.Windows.Forms.TextBox
    Friend WithEvents GetOutputGroup As System.Windows.Forms.GroupBox
    Friend WithEvents GetAutoRadio As System.Windows.Forms.RadioButton
    Friend WithEvents ManualRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GetOutputText As System.Windows.Forms.TextBox
    Friend WithEvents GetOutputLabel As System.Windows.Forms.Label
    Friend WithEvents ResultGroup As System.Windows.Forms.GroupBox
    Friend WithEvents GetQuantityGroup As System.Windows.Forms.GroupBox
    Friend WithEvents GetSecondCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GetThirdCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GetCodeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents GetExtraCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GetSettingsGroup2 As System.Windows.Forms.GroupBox
    Friend WithEvents ProductComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents InsulationGroup As System.Windows.Forms.GroupBox
    Friend WithEvents GetNoteLabel As System.Windows.Forms.Label
    Friend WithEvents CoolingCheck As System.Windows.Forms.CheckBox
    Friend WithEvents HeatingCheck As System.Windows.Forms.CheckBox
    Friend WithEvents TemperatureBox As System.Windows.Forms.TextBox
    Friend WithEvents ValueLabel As System.Windows.Forms.Label
    Friend WithEvents ValueUnitLabel As System.Windows.Forms.Label
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents HintLabel As System.Windows.Forms.Label
    Friend WithEvents ResultBox As System.Windows.Forms.TextBox
    Friend WithEvents DensityBox As System.Windows.Forms.TextBox
    Friend WithEvents DensityGroup As System.Windows.Forms.GroupBox
    Friend WithEvents InputBox As System.Windows.Forms.TextBox
    Friend WithEvents ChartGroup As System.Windows.Forms.GroupBox
    Friend WithEvents GetLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GetCancelButton As System.Windows.Forms.Button
    Friend WithEvents MethodCombo As System.Windows.Forms.ComboBox
    Friend WithEvents OutputGroup As System.Windows.Forms.GroupBox
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents DecimalsLabel As System.Windows.Forms.Label
    Friend WithEvents UnitCombo As System.Windows.Forms.ComboBox
    Friend WithEvents ChartPanel As System.Windows.Forms.Panel
    Friend WithEvents FooterPanel As System.Windows.Forms.Panel
    Friend WithEvents GetFlagCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GetTotalLabel As System.Windows.Forms.Label
    Friend WithEvents GetPriceLabel As System.Windows.Forms.Label
    Friend WithEvents SunGroup As System.Windows.Forms.GroupBox
    Friend WithEvents SunPanel As System.Windows.Forms.Panel
    Friend WithEvents GetManualRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents GetContentPanel As System.Windows.Forms.Panel
    Friend WithEvents SunBox As System.Windows.Forms.TextBox
    Friend WithEvents SunLabel As System.Windows.Forms.Label
    Friend WithEvents GetOptionsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents GetEnableCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GetHelpLink As System.Windows.Forms.LinkLabel
    Friend WithEvents GetModeRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SunCircuitLabel As System.Windows.Forms.Label
    Friend WithEvents GetTitleLabel As System.Windows.Forms.Label
    Friend WithEvents GetSecondModeRadio As System.Windows.Forms.RadioButton
    Friend WithEvents ClimateGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ClimatePanel As System.Windows.Forms.Panel
    Friend WithEvents GetManualPanel As System.Windows.Forms.Panel
    Friend WithEvents GetUnitLabel As System.Windows.Forms.Label
    Friend WithEvents AreaBox As System.Windows.Forms.TextBox
    Friend WithEvents AreaGroup As System.Windows.Forms.GroupBox
    Friend WithEvents InsulatedCheck As System.Windows.Forms.CheckBox
    Friend WithEvents AreaLink As System.Windows.Forms.LinkLabel
    Friend WithEvents WinterRadio As System.Windows.Forms.RadioButton
    Friend WithEvents WinterLabel As System.Windows.Forms.Label
    Friend WithEvents SummerLabel As System.Windows.Forms.Label
    Friend WithEvents SummerRadio As System.Windows.Forms.RadioButton
    Friend WithEvents SpareLabel As System.Windows.Forms.Label
    Friend WithEvents ConstructionGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonPanel As System.Windows.Forms.Panel
    Friend WithEvents GetAutoPanel As System.Windows.Forms.Panel
    Friend WithEvents GetConfirmButton As System.Windows.Forms.Button
    Friend WithEvents WattBox As System.Windows.Forms.TextBox
    Friend WithEvents WattLabel As System.Windows.Forms.Label
    Friend WithEvents WattGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ShadeCheck As System.Windows.Forms.CheckBox
    Friend WithEvents HelpLink As System.Windows.Forms.LinkLabel
    Friend WithEvents ShadeRadio As System.Windows.Forms.RadioButton
    Friend WithEvents SeasonLabel As System.Windows.Forms.Label
    Friend WithEvents ConstructionBoilerLabel As System.Windows.Forms.Label
    Friend WithEvents SunRadio As System.Windows.Forms.RadioButton
    Friend WithEvents SettingsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents RangeInfoText As System.Windows.Forms.TextBox
    Friend WithEvents ProfileCombo As System.Windows.Forms.ComboBox
End Class
