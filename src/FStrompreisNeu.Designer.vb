<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FStrompreisNeu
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PriceDetailsCheckBox = New System.Windows.Forms.CheckBox()
        Me.PriceDetailsPanel = New System.Windows.Forms.Panel()
        Me.NameLabel = New System.Windows.Forms.Label()
        Me.BasePriceTextBox = New System.Windows.Forms.TextBox()
        Me.BasePriceUnitLabel = New System.Windows.Forms.Label()
        Me.BasePriceUnitComboBox = New System.Windows.Forms.ComboBox()
        Me.FirstNameLabel = New System.Windows.Forms.Label()
        Me.ConsumptionPriceTextBox = New System.Windows.Forms.TextBox()
        Me.ConsumptionPriceUnitLabel = New System.Windows.Forms.Label()
        Me.ConsumptionPriceUnitComboBox = New System.Windows.Forms.ComboBox()
        Me.StreetLabel = New System.Windows.Forms.Label()
        Me.FirstRateTextBox = New System.Windows.Forms.TextBox()
        Me.FirstRateUnitLabel = New System.Windows.Forms.Label()
        Me.UserLabel = New System.Windows.Forms.Label()
        Me.SecondRateTextBox = New System.Windows.Forms.TextBox()
        Me.SecondRateUnitLabel = New System.Windows.Forms.Label()
        Me.FirstOptionCheckBox = New System.Windows.Forms.CheckBox()
        Me.SecondOptionCheckBox = New System.Windows.Forms.CheckBox()
        Me.PhoneLabel = New System.Windows.Forms.Label()
        Me.EfficiencyTextBox = New System.Windows.Forms.TextBox()
        Me.HouseholdNumberLabel = New System.Windows.Forms.Label()
        Me.CapacityTextBox = New System.Windows.Forms.TextBox()
        Me.ScheduleCheckBox = New System.Windows.Forms.CheckBox()
        Me.SchedulePanel = New System.Windows.Forms.Panel()
        Me.Period1CheckBox = New System.Windows.Forms.CheckBox()
        Me.Period1Panel = New System.Windows.Forms.Panel()
        Me.Period1StartComboBox = New System.Windows.Forms.ComboBox()
        Me.Period1EndComboBox = New System.Windows.Forms.ComboBox()
        Me.Period2CheckBox = New System.Windows.Forms.CheckBox()
        Me.Period2Panel = New System.Windows.Forms.Panel()
        Me.Period2StartComboBox = New System.Windows.Forms.ComboBox()
        Me.Period2EndComboBox = New System.Windows.Forms.ComboBox()
        Me.Period3CheckBox = New System.Windows.Forms.CheckBox()
        Me.Period3Panel = New System.Windows.Forms.Panel()
        Me.Period3StartComboBox = New System.Windows.Forms.ComboBox()
        Me.Period3EndComboBox = New System.Windows.Forms.ComboBox()
        Me.ColumnLabel10 = New System.Windows.Forms.Label()
        Me.ColumnLabel11 = New System.Windows.Forms.Label()
        Me.ColumnLabel20 = New System.Windows.Forms.Label()
        Me.CountryLabel2 = New System.Windows.Forms.Label()
        Me.CountryLabel3 = New System.Windows.Forms.Label()
        Me.PowerLabel = New System.Windows.Forms.Label()
        Me.PvPowerLabel = New System.Windows.Forms.Label()
        Me.TestLabel = New System.Windows.Forms.Label()
        Me.TestDirectionLabel = New System.Windows.Forms.Label()
        Me.MonthLabel = New System.Windows.Forms.Label()
        Me.DayLabel = New System.Windows.Forms.Label()
        Me.CountryLabel = New System.Windows.Forms.Button()
        Me.DateLabel = New System.Windows.Forms.Button()
        Me.YearLabel = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.PujStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PriceDetailsPanel.SuspendLayout()
        Me.SchedulePanel.SuspendLayout()
        Me.Period1Panel.SuspendLayout()
        Me.Period2Panel.SuspendLayout()
        Me.Period3Panel.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PriceDetailsCheckBox
        '
        Me.PriceDetailsCheckBox.Location = New System.Drawing.Point(12, 12)
        Me.PriceDetailsCheckBox.Name = "PriceDetailsCheckBox"
        Me.PriceDetailsCheckBox.Size = New System.Drawing.Size(200, 20)
        Me.PriceDetailsCheckBox.TabIndex = 0
        Me.PriceDetailsCheckBox.Text = "Grund- und Verbrauchspreis"
        Me.PriceDetailsCheckBox.UseVisualStyleBackColor = True
        '
        'PriceDetailsPanel
        '
        Me.PriceDetailsPanel.Controls.Add(Me.NameLabel)
        Me.PriceDetailsPanel.Controls.Add(Me.BasePriceTextBox)
        Me.PriceDetailsPanel.Controls.Add(Me.BasePriceUnitLabel)
        Me.PriceDetailsPanel.Controls.Add(Me.BasePriceUnitComboBox)
        Me.PriceDetailsPanel.Controls.Add(Me.FirstNameLabel)
        Me.PriceDetailsPanel.Controls.Add(Me.ConsumptionPriceTextBox)
        Me.PriceDetailsPanel.Controls.Add(Me.ConsumptionPriceUnitLabel)
        Me.PriceDetailsPanel.Controls.Add(Me.ConsumptionPriceUnitComboBox)
        Me.PriceDetailsPanel.Location = New System.Drawing.Point(12, 38)
        Me.PriceDetailsPanel.Name = "PriceDetailsPanel"
        Me.PriceDetailsPanel.Size = New System.Drawing.Size(496, 90)
        Me.PriceDetailsPanel.TabIndex = 1
        '
        'NameLabel
        '
        Me.NameLabel.Location = New System.Drawing.Point(8, 6)
        Me.NameLabel.Name = "NameLabel"
        Me.NameLabel.Size = New System.Drawing.Size(180, 20)
        Me.NameLabel.TabIndex = 2
        Me.NameLabel.Text = "Grundpreis:"
        '
        'BasePriceTextBox
        '
        Me.BasePriceTextBox.Location = New System.Drawing.Point(196, 6)
        Me.BasePriceTextBox.Name = "BasePriceTextBox"
        Me.BasePriceTextBox.Size = New System.Drawing.Size(120, 20)
        Me.BasePriceTextBox.TabIndex = 3
        '
        'BasePriceUnitLabel
        '
        Me.BasePriceUnitLabel.Location = New System.Drawing.Point(324, 6)
        Me.BasePriceUnitLabel.Name = "BasePriceUnitLabel"
        Me.BasePriceUnitLabel.Size = New System.Drawing.Size(80, 20)
        Me.BasePriceUnitLabel.TabIndex = 4
        Me.BasePriceUnitLabel.Text = "BasePriceUnitLabel"
        '
        'BasePriceUnitComboBox
        '
        Me.BasePriceUnitComboBox.Location = New System.Drawing.Point(8, 32)
        Me.BasePriceUnitComboBox.Name = "BasePriceUnitComboBox"
        Me.BasePriceUnitComboBox.Size = New System.Drawing.Size(160, 21)
        Me.BasePriceUnitComboBox.TabIndex = 5
        Me.BasePriceUnitComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'FirstNameLabel
        '
        Me.FirstNameLabel.Location = New System.Drawing.Point(176, 32)
        Me.FirstNameLabel.Name = "FirstNameLabel"
        Me.FirstNameLabel.Size = New System.Drawing.Size(180, 20)
        Me.FirstNameLabel.TabIndex = 6
        Me.FirstNameLabel.Text = "Verbrauchspreis:"
        '
        'ConsumptionPriceTextBox
        '
        Me.ConsumptionPriceTextBox.Location = New System.Drawing.Point(364, 32)
        Me.ConsumptionPriceTextBox.Name = "ConsumptionPriceTextBox"
        Me.ConsumptionPriceTextBox.Size = New System.Drawing.Size(120, 20)
        Me.ConsumptionPriceTextBox.TabIndex = 7
        '
        'ConsumptionPriceUnitLabel
        '
        Me.ConsumptionPriceUnitLabel.Location = New System.Drawing.Point(8, 59)
        Me.ConsumptionPriceUnitLabel.Name = "ConsumptionPriceUnitLabel"
        Me.ConsumptionPriceUnitLabel.Size = New System.Drawing.Size(80, 20)
        Me.ConsumptionPriceUnitLabel.TabIndex = 8
        Me.ConsumptionPriceUnitLabel.Text = "ConsumptionPriceUnitLabel"
        '
        'ConsumptionPriceUnitComboBox
        '
        Me.ConsumptionPriceUnitComboBox.Location = New System.Drawing.Point(96, 59)
        Me.ConsumptionPriceUnitComboBox.Name = "ConsumptionPriceUnitComboBox"
        Me.ConsumptionPriceUnitComboBox.Size = New System.Drawing.Size(160, 21)
        Me.ConsumptionPriceUnitComboBox.TabIndex = 9
        Me.ConsumptionPriceUnitComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'StreetLabel
        '
        Me.StreetLabel.Location = New System.Drawing.Point(12, 134)
        Me.StreetLabel.Name = "StreetLabel"
        Me.StreetLabel.Size = New System.Drawing.Size(180, 20)
        Me.StreetLabel.TabIndex = 10
        Me.StreetLabel.Text = "StreetLabel"
        '
        'FirstRateTextBox
        '
        Me.FirstRateTextBox.Location = New System.Drawing.Point(200, 134)
        Me.FirstRateTextBox.Name = "FirstRateTextBox"
        Me.FirstRateTextBox.Size = New System.Drawing.Size(120, 20)
        Me.FirstRateTextBox.TabIndex = 11
        '
        'FirstRateUnitLabel
        '
        Me.FirstRateUnitLabel.Location = New System.Drawing.Point(328, 134)
        Me.FirstRateUnitLabel.Name = "FirstRateUnitLabel"
        Me.FirstRateUnitLabel.Size = New System.Drawing.Size(80, 20)
        Me.FirstRateUnitLabel.TabIndex = 12
        Me.FirstRateUnitLabel.Text = "FirstRateUnitLabel"
        '
        'UserLabel
        '
        Me.UserLabel.Location = New System.Drawing.Point(12, 160)
        Me.UserLabel.Name = "UserLabel"
        Me.UserLabel.Size = New System.Drawing.Size(180, 20)
        Me.UserLabel.TabIndex = 13
        Me.UserLabel.Text = "UserLabel"
        '
        'SecondRateTextBox
        '
        Me.SecondRateTextBox.Location = New System.Drawing.Point(200, 160)
        Me.SecondRateTextBox.Name = "SecondRateTextBox"
        Me.SecondRateTextBox.Size = New System.Drawing.Size(120, 20)
        Me.SecondRateTextBox.TabIndex = 14
        '
        'SecondRateUnitLabel
        '
        Me.SecondRateUnitLabel.Location = New System.Drawing.Point(328, 160)
        Me.SecondRateUnitLabel.Name = "SecondRateUnitLabel"
        Me.SecondRateUnitLabel.Size = New System.Drawing.Size(80, 20)
        Me.SecondRateUnitLabel.TabIndex = 15
        Me.SecondRateUnitLabel.Text = "SecondRateUnitLabel"
        '
        'FirstOptionCheckBox
        '
        Me.FirstOptionCheckBox.Location = New System.Drawing.Point(12, 186)
        Me.FirstOptionCheckBox.Name = "FirstOptionCheckBox"
        Me.FirstOptionCheckBox.Size = New System.Drawing.Size(200, 20)
        Me.FirstOptionCheckBox.TabIndex = 16
        Me.FirstOptionCheckBox.Text = "FirstOptionCheckBox"
        Me.FirstOptionCheckBox.UseVisualStyleBackColor = True
        '
        'SecondOptionCheckBox
        '
        Me.SecondOptionCheckBox.Location = New System.Drawing.Point(220, 186)
        Me.SecondOptionCheckBox.Name = "SecondOptionCheckBox"
        Me.SecondOptionCheckBox.Size = New System.Drawing.Size(200, 20)
        Me.SecondOptionCheckBox.TabIndex = 17
        Me.SecondOptionCheckBox.Text = "SecondOptionCheckBox"
        Me.SecondOptionCheckBox.UseVisualStyleBackColor = True
        '
        'PhoneLabel
        '
        Me.PhoneLabel.Location = New System.Drawing.Point(12, 212)
        Me.PhoneLabel.Name = "PhoneLabel"
        Me.PhoneLabel.Size = New System.Drawing.Size(180, 20)
        Me.PhoneLabel.TabIndex = 18
        Me.PhoneLabel.Text = "PhoneLabel"
        '
        'EfficiencyTextBox
        '
        Me.EfficiencyTextBox.Location = New System.Drawing.Point(200, 212)
        Me.EfficiencyTextBox.Name = "EfficiencyTextBox"
        Me.EfficiencyTextBox.Size = New System.Drawing.Size(120, 20)
        Me.EfficiencyTextBox.TabIndex = 19
        '
        'HouseholdNumberLabel
        '
        Me.HouseholdNumberLabel.Location = New System.Drawing.Point(328, 212)
        Me.HouseholdNumberLabel.Name = "HouseholdNumberLabel"
        Me.HouseholdNumberLabel.Size = New System.Drawing.Size(180, 20)
        Me.HouseholdNumberLabel.TabIndex = 20
        Me.HouseholdNumberLabel.Text = "HouseholdNumberLabel"
        '
        'CapacityTextBox
        '
        Me.CapacityTextBox.Location = New System.Drawing.Point(12, 238)
        Me.CapacityTextBox.Name = "CapacityTextBox"
        Me.CapacityTextBox.Size = New System.Drawing.Size(120, 20)
        Me.CapacityTextBox.TabIndex = 21
        '
        'ScheduleCheckBox
        '
        Me.ScheduleCheckBox.Location = New System.Drawing.Point(140, 238)
        Me.ScheduleCheckBox.Name = "ScheduleCheckBox"
        Me.ScheduleCheckBox.Size = New System.Drawing.Size(200, 20)
        Me.ScheduleCheckBox.TabIndex = 22
        Me.ScheduleCheckBox.Text = "Zeiträume"
        Me.ScheduleCheckBox.UseVisualStyleBackColor = True
        '
        'SchedulePanel
        '
        Me.SchedulePanel.Controls.Add(Me.Period1CheckBox)
        Me.SchedulePanel.Controls.Add(Me.Period1Panel)
        Me.SchedulePanel.Controls.Add(Me.Period2CheckBox)
        Me.SchedulePanel.Controls.Add(Me.Period2Panel)
        Me.SchedulePanel.Controls.Add(Me.Period3CheckBox)
        Me.SchedulePanel.Controls.Add(Me.Period3Panel)
        Me.SchedulePanel.Location = New System.Drawing.Point(12, 264)
        Me.SchedulePanel.Name = "SchedulePanel"
        Me.SchedulePanel.Size = New System.Drawing.Size(484, 148)
        Me.SchedulePanel.TabIndex = 23
        '
        'Period1CheckBox
        '
        Me.Period1CheckBox.Location = New System.Drawing.Point(8, 6)
        Me.Period1CheckBox.Name = "Period1CheckBox"
        Me.Period1CheckBox.Size = New System.Drawing.Size(120, 20)
        Me.Period1CheckBox.TabIndex = 24
        Me.Period1CheckBox.Text = "Period1CheckBox"
        Me.Period1CheckBox.UseVisualStyleBackColor = True
        '
        'Period1Panel
        '
        Me.Period1Panel.Controls.Add(Me.Period1StartComboBox)
        Me.Period1Panel.Controls.Add(Me.Period1EndComboBox)
        Me.Period1Panel.Location = New System.Drawing.Point(136, 6)
        Me.Period1Panel.Name = "Period1Panel"
        Me.Period1Panel.Size = New System.Drawing.Size(208, 40)
        Me.Period1Panel.TabIndex = 25
        '
        'Period1StartComboBox
        '
        Me.Period1StartComboBox.Location = New System.Drawing.Point(8, 6)
        Me.Period1StartComboBox.Size = New System.Drawing.Size(90, 21)
        Me.Period1StartComboBox.TabIndex = 26
        Me.Period1StartComboBox.Name = "__nba1"
        Me.Period1StartComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Period1EndComboBox
        '
        Me.Period1EndComboBox.Location = New System.Drawing.Point(106, 6)
        Me.Period1EndComboBox.Size = New System.Drawing.Size(90, 21)
        Me.Period1EndComboBox.TabIndex = 27
        Me.Period1EndComboBox.Name = "__nba2"
        Me.Period1EndComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Period2CheckBox
        '
        Me.Period2CheckBox.Location = New System.Drawing.Point(352, 6)
        Me.Period2CheckBox.Name = "Period2CheckBox"
        Me.Period2CheckBox.Size = New System.Drawing.Size(120, 20)
        Me.Period2CheckBox.TabIndex = 28
        Me.Period2CheckBox.Text = "Period2CheckBox"
        Me.Period2CheckBox.UseVisualStyleBackColor = True
        '
        'Period2Panel
        '
        Me.Period2Panel.Controls.Add(Me.Period2StartComboBox)
        Me.Period2Panel.Controls.Add(Me.Period2EndComboBox)
        Me.Period2Panel.Location = New System.Drawing.Point(8, 52)
        Me.Period2Panel.Name = "Period2Panel"
        Me.Period2Panel.Size = New System.Drawing.Size(208, 40)
        Me.Period2Panel.TabIndex = 29
        '
        'Period2StartComboBox
        '
        Me.Period2StartComboBox.Location = New System.Drawing.Point(8, 6)
        Me.Period2StartComboBox.Size = New System.Drawing.Size(90, 21)
        Me.Period2StartComboBox.TabIndex = 30
        Me.Period2StartComboBox.Name = "__nba3"
        Me.Period2StartComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Period2EndComboBox
        '
        Me.Period2EndComboBox.Location = New System.Drawing.Point(106, 6)
        Me.Period2EndComboBox.Size = New System.Drawing.Size(90, 21)
        Me.Period2EndComboBox.TabIndex = 31
        Me.Period2EndComboBox.Name = "__nba4"
        Me.Period2EndComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Period3CheckBox
        '
        Me.Period3CheckBox.Location = New System.Drawing.Point(224, 52)
        Me.Period3CheckBox.Name = "Period3CheckBox"
        Me.Period3CheckBox.Size = New System.Drawing.Size(120, 20)
        Me.Period3CheckBox.TabIndex = 32
        Me.Period3CheckBox.Text = "Period3CheckBox"
        Me.Period3CheckBox.UseVisualStyleBackColor = True
        '
        'Period3Panel
        '
        Me.Period3Panel.Controls.Add(Me.Period3StartComboBox)
        Me.Period3Panel.Controls.Add(Me.Period3EndComboBox)
        Me.Period3Panel.Location = New System.Drawing.Point(8, 98)
        Me.Period3Panel.Name = "Period3Panel"
        Me.Period3Panel.Size = New System.Drawing.Size(208, 40)
        Me.Period3Panel.TabIndex = 33
        '
        'Period3StartComboBox
        '
        Me.Period3StartComboBox.Location = New System.Drawing.Point(8, 6)
        Me.Period3StartComboBox.Size = New System.Drawing.Size(90, 21)
        Me.Period3StartComboBox.TabIndex = 34
        Me.Period3StartComboBox.Name = "__nba5"
        Me.Period3StartComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Period3EndComboBox
        '
        Me.Period3EndComboBox.Location = New System.Drawing.Point(106, 6)
        Me.Period3EndComboBox.Size = New System.Drawing.Size(90, 21)
        Me.Period3EndComboBox.TabIndex = 35
        Me.Period3EndComboBox.Name = "__nba6"
        Me.Period3EndComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'ColumnLabel10
        '
        Me.ColumnLabel10.Location = New System.Drawing.Point(12, 418)
        Me.ColumnLabel10.Name = "ColumnLabel10"
        Me.ColumnLabel10.Size = New System.Drawing.Size(180, 20)
        Me.ColumnLabel10.TabIndex = 36
        Me.ColumnLabel10.Text = "ColumnLabel10"
        '
        'ColumnLabel11
        '
        Me.ColumnLabel11.Location = New System.Drawing.Point(200, 418)
        Me.ColumnLabel11.Name = "ColumnLabel11"
        Me.ColumnLabel11.Size = New System.Drawing.Size(180, 20)
        Me.ColumnLabel11.TabIndex = 37
        Me.ColumnLabel11.Text = "ColumnLabel11"
        '
        'ColumnLabel20
        '
        Me.ColumnLabel20.Location = New System.Drawing.Point(12, 444)
        Me.ColumnLabel20.Name = "ColumnLabel20"
        Me.ColumnLabel20.Size = New System.Drawing.Size(180, 20)
        Me.ColumnLabel20.TabIndex = 38
        Me.ColumnLabel20.Text = "ColumnLabel20"
        '
        'CountryLabel2
        '
        Me.CountryLabel2.Location = New System.Drawing.Point(200, 444)
        Me.CountryLabel2.Name = "CountryLabel2"
        Me.CountryLabel2.Size = New System.Drawing.Size(180, 20)
        Me.CountryLabel2.TabIndex = 39
        Me.CountryLabel2.Text = "CountryLabel2"
        '
        'CountryLabel3
        '
        Me.CountryLabel3.Location = New System.Drawing.Point(12, 470)
        Me.CountryLabel3.Name = "CountryLabel3"
        Me.CountryLabel3.Size = New System.Drawing.Size(180, 20)
        Me.CountryLabel3.TabIndex = 40
        Me.CountryLabel3.Text = "CountryLabel3"
        '
        'PowerLabel
        '
        Me.PowerLabel.Location = New System.Drawing.Point(200, 470)
        Me.PowerLabel.Name = "PowerLabel"
        Me.PowerLabel.Size = New System.Drawing.Size(180, 20)
        Me.PowerLabel.TabIndex = 41
        Me.PowerLabel.Text = "PowerLabel"
        '
        'PvPowerLabel
        '
        Me.PvPowerLabel.Location = New System.Drawing.Point(12, 496)
        Me.PvPowerLabel.Name = "PvPowerLabel"
        Me.PvPowerLabel.Size = New System.Drawing.Size(180, 20)
        Me.PvPowerLabel.TabIndex = 42
        Me.PvPowerLabel.Text = "PvPowerLabel"
        '
        'TestLabel
        '
        Me.TestLabel.Location = New System.Drawing.Point(200, 496)
        Me.TestLabel.Name = "TestLabel"
        Me.TestLabel.Size = New System.Drawing.Size(180, 20)
        Me.TestLabel.TabIndex = 43
        Me.TestLabel.Text = "TestLabel"
        '
        'TestDirectionLabel
        '
        Me.TestDirectionLabel.Location = New System.Drawing.Point(12, 522)
        Me.TestDirectionLabel.Name = "TestDirectionLabel"
        Me.TestDirectionLabel.Size = New System.Drawing.Size(180, 20)
        Me.TestDirectionLabel.TabIndex = 44
        Me.TestDirectionLabel.Text = "TestDirectionLabel"
        '
        'MonthLabel
        '
        Me.MonthLabel.Location = New System.Drawing.Point(200, 522)
        Me.MonthLabel.Name = "MonthLabel"
        Me.MonthLabel.Size = New System.Drawing.Size(180, 20)
        Me.MonthLabel.TabIndex = 45
        Me.MonthLabel.Text = "MonthLabel"
        '
        'DayLabel
        '
        Me.DayLabel.Location = New System.Drawing.Point(12, 548)
        Me.DayLabel.Name = "DayLabel"
        Me.DayLabel.Size = New System.Drawing.Size(180, 20)
        Me.DayLabel.TabIndex = 46
        Me.DayLabel.Text = "DayLabel"
        '
        'CountryLabel
        '
        Me.CountryLabel.Location = New System.Drawing.Point(200, 548)
        Me.CountryLabel.Name = "CountryLabel"
        Me.CountryLabel.Size = New System.Drawing.Size(90, 25)
        Me.CountryLabel.TabIndex = 47
        Me.CountryLabel.Text = "Standard"
        Me.CountryLabel.UseVisualStyleBackColor = True
        '
        'DateLabel
        '
        Me.DateLabel.Location = New System.Drawing.Point(298, 548)
        Me.DateLabel.Name = "DateLabel"
        Me.DateLabel.Size = New System.Drawing.Size(90, 25)
        Me.DateLabel.TabIndex = 48
        Me.DateLabel.Text = "OK"
        Me.DateLabel.UseVisualStyleBackColor = True
        '
        'YearLabel
        '
        Me.YearLabel.Location = New System.Drawing.Point(396, 548)
        Me.YearLabel.Name = "YearLabel"
        Me.YearLabel.Size = New System.Drawing.Size(90, 25)
        Me.YearLabel.TabIndex = 49
        Me.YearLabel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.YearLabel.Text = "Abbrechen"
        Me.YearLabel.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PujStatusLabel})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 0)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(560, 22)
        Me.StatusStrip1.TabIndex = 50
        '
        'PujStatusLabel
        '
        Me.PujStatusLabel.Name = "PujStatusLabel"
        Me.PujStatusLabel.Size = New System.Drawing.Size(90, 20)
        Me.PujStatusLabel.Text = "PujStatusLabel"
        '
        'FStrompreisNeu
        '
        Me.AcceptButton = Me.DateLabel
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.YearLabel
        Me.ClientSize = New System.Drawing.Size(560, 609)
        Me.Controls.Add(Me.PriceDetailsCheckBox)
        Me.Controls.Add(Me.PriceDetailsPanel)
        Me.Controls.Add(Me.StreetLabel)
        Me.Controls.Add(Me.FirstRateTextBox)
        Me.Controls.Add(Me.FirstRateUnitLabel)
        Me.Controls.Add(Me.UserLabel)
        Me.Controls.Add(Me.SecondRateTextBox)
        Me.Controls.Add(Me.SecondRateUnitLabel)
        Me.Controls.Add(Me.FirstOptionCheckBox)
        Me.Controls.Add(Me.SecondOptionCheckBox)
        Me.Controls.Add(Me.PhoneLabel)
        Me.Controls.Add(Me.EfficiencyTextBox)
        Me.Controls.Add(Me.HouseholdNumberLabel)
        Me.Controls.Add(Me.CapacityTextBox)
        Me.Controls.Add(Me.ScheduleCheckBox)
        Me.Controls.Add(Me.SchedulePanel)
        Me.Controls.Add(Me.ColumnLabel10)
        Me.Controls.Add(Me.ColumnLabel11)
        Me.Controls.Add(Me.ColumnLabel20)
        Me.Controls.Add(Me.CountryLabel2)
        Me.Controls.Add(Me.CountryLabel3)
        Me.Controls.Add(Me.PowerLabel)
        Me.Controls.Add(Me.PvPowerLabel)
        Me.Controls.Add(Me.TestLabel)
        Me.Controls.Add(Me.TestDirectionLabel)
        Me.Controls.Add(Me.MonthLabel)
        Me.Controls.Add(Me.DayLabel)
        Me.Controls.Add(Me.CountryLabel)
        Me.Controls.Add(Me.DateLabel)
        Me.Controls.Add(Me.YearLabel)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FStrompreisNeu"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Strompreis"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Period3Panel.ResumeLayout(False)
        Me.Period3Panel.PerformLayout()
        Me.Period2Panel.ResumeLayout(False)
        Me.Period2Panel.PerformLayout()
        Me.Period1Panel.ResumeLayout(False)
        Me.Period1Panel.PerformLayout()
        Me.SchedulePanel.ResumeLayout(False)
        Me.SchedulePanel.PerformLayout()
        Me.PriceDetailsPanel.ResumeLayout(False)
        Me.PriceDetailsPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PriceDetailsCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents PriceDetailsPanel As System.Windows.Forms.Panel
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents BasePriceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents BasePriceUnitLabel As System.Windows.Forms.Label
    Friend WithEvents BasePriceUnitComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents FirstNameLabel As System.Windows.Forms.Label
    Friend WithEvents ConsumptionPriceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ConsumptionPriceUnitLabel As System.Windows.Forms.Label
    Friend WithEvents ConsumptionPriceUnitComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents StreetLabel As System.Windows.Forms.Label
    Friend WithEvents FirstRateTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FirstRateUnitLabel As System.Windows.Forms.Label
    Friend WithEvents UserLabel As System.Windows.Forms.Label
    Friend WithEvents SecondRateTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SecondRateUnitLabel As System.Windows.Forms.Label
    Friend WithEvents FirstOptionCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SecondOptionCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents PhoneLabel As System.Windows.Forms.Label
    Friend WithEvents EfficiencyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents HouseholdNumberLabel As System.Windows.Forms.Label
    Friend WithEvents CapacityTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ScheduleCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SchedulePanel As System.Windows.Forms.Panel
    Friend WithEvents Period1CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Period1Panel As System.Windows.Forms.Panel
    Friend WithEvents Period1StartComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Period1EndComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Period2CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Period2Panel As System.Windows.Forms.Panel
    Friend WithEvents Period2StartComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Period2EndComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Period3CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Period3Panel As System.Windows.Forms.Panel
    Friend WithEvents Period3StartComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Period3EndComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ColumnLabel10 As System.Windows.Forms.Label
    Friend WithEvents ColumnLabel11 As System.Windows.Forms.Label
    Friend WithEvents ColumnLabel20 As System.Windows.Forms.Label
    Friend WithEvents CountryLabel2 As System.Windows.Forms.Label
    Friend WithEvents CountryLabel3 As System.Windows.Forms.Label
    Friend WithEvents PowerLabel As System.Windows.Forms.Label
    Friend WithEvents PvPowerLabel As System.Windows.Forms.Label
    Friend WithEvents TestLabel As System.Windows.Forms.Label
    Friend WithEvents TestDirectionLabel As System.Windows.Forms.Label
    Friend WithEvents MonthLabel As System.Windows.Forms.Label
    Friend WithEvents DayLabel As System.Windows.Forms.Label
    Friend WithEvents CountryLabel As System.Windows.Forms.Button
    Friend WithEvents DateLabel As System.Windows.Forms.Button
    Friend WithEvents YearLabel As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents PujStatusLabel As System.Windows.Forms.ToolStripStatusLabel

End Class
