<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FFuehrung_Laufzeit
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
        Me.ModeCombo = New System.Windows.Forms.ComboBox()
        Me.ComponentsGroup = New System.Windows.Forms.GroupBox()
        Me.FanControl = New System.Windows.Forms.CheckBox()
        Me.PumpControl = New System.Windows.Forms.CheckBox()
        Me.InfraredHeatingControl = New System.Windows.Forms.CheckBox()
        Me.LightingControl = New System.Windows.Forms.CheckBox()
        Me.Compressor1Control = New System.Windows.Forms.CheckBox()
        Me.Compressor2Control = New System.Windows.Forms.CheckBox()
        Me.Group2 = New System.Windows.Forms.GroupBox()
        Me.TariffCheck = New System.Windows.Forms.CheckBox()
        Me.PhotovoltaicCheck = New System.Windows.Forms.CheckBox()
        Me.Group3 = New System.Windows.Forms.GroupBox()
        Me.SupplyBlock1Check = New System.Windows.Forms.CheckBox()
        Me.SupplyBlock3Check = New System.Windows.Forms.CheckBox()
        Me.Group4 = New System.Windows.Forms.GroupBox()
        Me.OptionCheck = New System.Windows.Forms.CheckBox()
        Me.BivalentShareText = New System.Windows.Forms.Label()
        Me.Group5 = New System.Windows.Forms.GroupBox()
        Me.FanShareText = New System.Windows.Forms.Label()
        Me.LightingShareText = New System.Windows.Forms.Label()
        Me.GB_sd = New System.Windows.Forms.GroupBox()
        Me.GB_01 = New System.Windows.Forms.GroupBox()
        Me.GB_02 = New System.Windows.Forms.GroupBox()
        Me.GB_03 = New System.Windows.Forms.GroupBox()
        Me.GB_04 = New System.Windows.Forms.GroupBox()
        Me.GB_05 = New System.Windows.Forms.GroupBox()
        Me.GB_06 = New System.Windows.Forms.GroupBox()
        Me.GB_07 = New System.Windows.Forms.GroupBox()
        Me.GB_08 = New System.Windows.Forms.GroupBox()
        Me.GB_09 = New System.Windows.Forms.GroupBox()
        Me.GB_10 = New System.Windows.Forms.GroupBox()
        Me.GB_pr = New System.Windows.Forms.GroupBox()
        Me.GB_wr = New System.Windows.Forms.GroupBox()
        Me.GB_re = New System.Windows.Forms.GroupBox()
        Me.GB_aw = New System.Windows.Forms.GroupBox()
        Me.GB_lwa = New System.Windows.Forms.GroupBox()
        Me.GB_dwa = New System.Windows.Forms.GroupBox()
        Me.GB_wwa = New System.Windows.Forms.GroupBox()
        Me.GB_awa = New System.Windows.Forms.GroupBox()
        Me.GB_HW = New System.Windows.Forms.GroupBox()
        Me.LabelVersion = New System.Windows.Forms.Label()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.ComponentsGroup.SuspendLayout()
        Me.Group2.SuspendLayout()
        Me.Group3.SuspendLayout()
        Me.Group4.SuspendLayout()
        Me.Group5.SuspendLayout()
        Me.GB_sd.SuspendLayout()
        Me.GB_01.SuspendLayout()
        Me.GB_02.SuspendLayout()
        Me.GB_03.SuspendLayout()
        Me.GB_04.SuspendLayout()
        Me.GB_05.SuspendLayout()
        Me.GB_06.SuspendLayout()
        Me.GB_07.SuspendLayout()
        Me.GB_08.SuspendLayout()
        Me.GB_09.SuspendLayout()
        Me.GB_10.SuspendLayout()
        Me.GB_pr.SuspendLayout()
        Me.GB_wr.SuspendLayout()
        Me.GB_re.SuspendLayout()
        Me.GB_aw.SuspendLayout()
        Me.GB_lwa.SuspendLayout()
        Me.GB_dwa.SuspendLayout()
        Me.GB_wwa.SuspendLayout()
        Me.GB_awa.SuspendLayout()
        Me.GB_HW.SuspendLayout()
        Me.SuspendLayout()
        '
        'ModeCombo
        '
        Me.ModeCombo.Location = New System.Drawing.Point(12, 12)
        Me.ModeCombo.Name = "ModeCombo"
        Me.ModeCombo.Size = New System.Drawing.Size(160, 21)
        Me.ModeCombo.TabIndex = 0
        Me.ModeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'ComponentsGroup
        '
        Me.ComponentsGroup.Controls.Add(Me.FanControl)
        Me.ComponentsGroup.Controls.Add(Me.PumpControl)
        Me.ComponentsGroup.Controls.Add(Me.InfraredHeatingControl)
        Me.ComponentsGroup.Controls.Add(Me.LightingControl)
        Me.ComponentsGroup.Controls.Add(Me.Compressor1Control)
        Me.ComponentsGroup.Controls.Add(Me.Compressor2Control)
        Me.ComponentsGroup.Location = New System.Drawing.Point(180, 12)
        Me.ComponentsGroup.Name = "ComponentsGroup"
        Me.ComponentsGroup.Size = New System.Drawing.Size(428, 102)
        Me.ComponentsGroup.TabIndex = 1
        Me.ComponentsGroup.Text = "ComponentsGroup"
        '
        'FanControl
        '
        Me.FanControl.Location = New System.Drawing.Point(8, 20)
        Me.FanControl.Name = "FanControl"
        Me.FanControl.Size = New System.Drawing.Size(200, 20)
        Me.FanControl.TabIndex = 2
        Me.FanControl.Text = "FanControl"
        Me.FanControl.UseVisualStyleBackColor = True
        '
        'PumpControl
        '
        Me.PumpControl.Location = New System.Drawing.Point(216, 20)
        Me.PumpControl.Name = "PumpControl"
        Me.PumpControl.Size = New System.Drawing.Size(200, 20)
        Me.PumpControl.TabIndex = 3
        Me.PumpControl.Text = "PumpControl"
        Me.PumpControl.UseVisualStyleBackColor = True
        '
        'InfraredHeatingControl
        '
        Me.InfraredHeatingControl.Location = New System.Drawing.Point(8, 46)
        Me.InfraredHeatingControl.Name = "InfraredHeatingControl"
        Me.InfraredHeatingControl.Size = New System.Drawing.Size(200, 20)
        Me.InfraredHeatingControl.TabIndex = 4
        Me.InfraredHeatingControl.Text = "InfraredHeatingControl"
        Me.InfraredHeatingControl.UseVisualStyleBackColor = True
        '
        'LightingControl
        '
        Me.LightingControl.Location = New System.Drawing.Point(216, 46)
        Me.LightingControl.Name = "LightingControl"
        Me.LightingControl.Size = New System.Drawing.Size(200, 20)
        Me.LightingControl.TabIndex = 5
        Me.LightingControl.Text = "LightingControl"
        Me.LightingControl.UseVisualStyleBackColor = True
        '
        'Compressor1Control
        '
        Me.Compressor1Control.Location = New System.Drawing.Point(8, 72)
        Me.Compressor1Control.Name = "Compressor1Control"
        Me.Compressor1Control.Size = New System.Drawing.Size(200, 20)
        Me.Compressor1Control.TabIndex = 6
        Me.Compressor1Control.Text = "Compressor1Control"
        Me.Compressor1Control.UseVisualStyleBackColor = True
        '
        'Compressor2Control
        '
        Me.Compressor2Control.Location = New System.Drawing.Point(216, 72)
        Me.Compressor2Control.Name = "Compressor2Control"
        Me.Compressor2Control.Size = New System.Drawing.Size(200, 20)
        Me.Compressor2Control.TabIndex = 7
        Me.Compressor2Control.Text = "Compressor2Control"
        Me.Compressor2Control.UseVisualStyleBackColor = True
        '
        'Group2
        '
        Me.Group2.Controls.Add(Me.TariffCheck)
        Me.Group2.Controls.Add(Me.PhotovoltaicCheck)
        Me.Group2.Location = New System.Drawing.Point(12, 120)
        Me.Group2.Name = "Group2"
        Me.Group2.Size = New System.Drawing.Size(428, 50)
        Me.Group2.TabIndex = 8
        Me.Group2.Text = "Group2"
        '
        'TariffCheck
        '
        Me.TariffCheck.Location = New System.Drawing.Point(8, 20)
        Me.TariffCheck.Name = "TariffCheck"
        Me.TariffCheck.Size = New System.Drawing.Size(200, 20)
        Me.TariffCheck.TabIndex = 9
        Me.TariffCheck.Text = "TariffCheck"
        Me.TariffCheck.UseVisualStyleBackColor = True
        '
        'PhotovoltaicCheck
        '
        Me.PhotovoltaicCheck.Location = New System.Drawing.Point(216, 20)
        Me.PhotovoltaicCheck.Name = "PhotovoltaicCheck"
        Me.PhotovoltaicCheck.Size = New System.Drawing.Size(200, 20)
        Me.PhotovoltaicCheck.TabIndex = 10
        Me.PhotovoltaicCheck.Text = "PhotovoltaicCheck"
        Me.PhotovoltaicCheck.UseVisualStyleBackColor = True
        '
        'Group3
        '
        Me.Group3.Controls.Add(Me.SupplyBlock1Check)
        Me.Group3.Controls.Add(Me.SupplyBlock3Check)
        Me.Group3.Location = New System.Drawing.Point(12, 176)
        Me.Group3.Name = "Group3"
        Me.Group3.Size = New System.Drawing.Size(428, 50)
        Me.Group3.TabIndex = 11
        Me.Group3.Text = "Group3"
        '
        'SupplyBlock1Check
        '
        Me.SupplyBlock1Check.Location = New System.Drawing.Point(8, 20)
        Me.SupplyBlock1Check.Name = "SupplyBlock1Check"
        Me.SupplyBlock1Check.Size = New System.Drawing.Size(200, 20)
        Me.SupplyBlock1Check.TabIndex = 12
        Me.SupplyBlock1Check.Text = "SupplyBlock1Check"
        Me.SupplyBlock1Check.UseVisualStyleBackColor = True
        '
        'SupplyBlock3Check
        '
        Me.SupplyBlock3Check.Location = New System.Drawing.Point(216, 20)
        Me.SupplyBlock3Check.Name = "SupplyBlock3Check"
        Me.SupplyBlock3Check.Size = New System.Drawing.Size(200, 20)
        Me.SupplyBlock3Check.TabIndex = 13
        Me.SupplyBlock3Check.Text = "SupplyBlock3Check"
        Me.SupplyBlock3Check.UseVisualStyleBackColor = True
        '
        'Group4
        '
        Me.Group4.Controls.Add(Me.OptionCheck)
        Me.Group4.Controls.Add(Me.BivalentShareText)
        Me.Group4.Location = New System.Drawing.Point(12, 232)
        Me.Group4.Name = "Group4"
        Me.Group4.Size = New System.Drawing.Size(408, 50)
        Me.Group4.TabIndex = 14
        Me.Group4.Text = "Group4"
        '
        'OptionCheck
        '
        Me.OptionCheck.Location = New System.Drawing.Point(8, 20)
        Me.OptionCheck.Name = "OptionCheck"
        Me.OptionCheck.Size = New System.Drawing.Size(200, 20)
        Me.OptionCheck.TabIndex = 15
        Me.OptionCheck.Text = "OptionCheck"
        Me.OptionCheck.UseVisualStyleBackColor = True
        '
        'BivalentShareText
        '
        Me.BivalentShareText.Location = New System.Drawing.Point(216, 20)
        Me.BivalentShareText.Name = "BivalentShareText"
        Me.BivalentShareText.Size = New System.Drawing.Size(180, 20)
        Me.BivalentShareText.TabIndex = 16
        Me.BivalentShareText.Text = "BivalentShareText"
        '
        'Group5
        '
        Me.Group5.Controls.Add(Me.FanShareText)
        Me.Group5.Controls.Add(Me.LightingShareText)
        Me.Group5.Location = New System.Drawing.Point(12, 288)
        Me.Group5.Name = "Group5"
        Me.Group5.Size = New System.Drawing.Size(388, 50)
        Me.Group5.TabIndex = 17
        Me.Group5.Text = "Group5"
        '
        'FanShareText
        '
        Me.FanShareText.Location = New System.Drawing.Point(8, 20)
        Me.FanShareText.Name = "FanShareText"
        Me.FanShareText.Size = New System.Drawing.Size(180, 20)
        Me.FanShareText.TabIndex = 18
        Me.FanShareText.Text = "FanShareText"
        '
        'LightingShareText
        '
        Me.LightingShareText.Location = New System.Drawing.Point(196, 20)
        Me.LightingShareText.Name = "LightingShareText"
        Me.LightingShareText.Size = New System.Drawing.Size(180, 20)
        Me.LightingShareText.TabIndex = 19
        Me.LightingShareText.Text = "LightingShareText"
        '
        'GB_sd
        '
        Me.GB_sd.Controls.Add(Me.GB_01)
        Me.GB_sd.Controls.Add(Me.GB_02)
        Me.GB_sd.Controls.Add(Me.GB_03)
        Me.GB_sd.Controls.Add(Me.GB_04)
        Me.GB_sd.Controls.Add(Me.GB_05)
        Me.GB_sd.Controls.Add(Me.GB_06)
        Me.GB_sd.Controls.Add(Me.GB_07)
        Me.GB_sd.Controls.Add(Me.GB_08)
        Me.GB_sd.Controls.Add(Me.GB_09)
        Me.GB_sd.Controls.Add(Me.GB_10)
        Me.GB_sd.Location = New System.Drawing.Point(12, 344)
        Me.GB_sd.Name = "GB_sd"
        Me.GB_sd.Size = New System.Drawing.Size(486, 288)
        Me.GB_sd.TabIndex = 20
        Me.GB_sd.Text = "GB_sd"
        '
        'GB_01
        '
        Me.GB_01.Location = New System.Drawing.Point(8, 20)
        Me.GB_01.Name = "GB_01"
        Me.GB_01.Size = New System.Drawing.Size(150, 60)
        Me.GB_01.TabIndex = 21
        Me.GB_01.Text = "GB_01"
        '
        'GB_02
        '
        Me.GB_02.Location = New System.Drawing.Point(166, 20)
        Me.GB_02.Name = "GB_02"
        Me.GB_02.Size = New System.Drawing.Size(150, 60)
        Me.GB_02.TabIndex = 22
        Me.GB_02.Text = "GB_02"
        '
        'GB_03
        '
        Me.GB_03.Location = New System.Drawing.Point(324, 20)
        Me.GB_03.Name = "GB_03"
        Me.GB_03.Size = New System.Drawing.Size(150, 60)
        Me.GB_03.TabIndex = 23
        Me.GB_03.Text = "GB_03"
        '
        'GB_04
        '
        Me.GB_04.Location = New System.Drawing.Point(8, 86)
        Me.GB_04.Name = "GB_04"
        Me.GB_04.Size = New System.Drawing.Size(150, 60)
        Me.GB_04.TabIndex = 24
        Me.GB_04.Text = "GB_04"
        '
        'GB_05
        '
        Me.GB_05.Location = New System.Drawing.Point(166, 86)
        Me.GB_05.Name = "GB_05"
        Me.GB_05.Size = New System.Drawing.Size(150, 60)
        Me.GB_05.TabIndex = 25
        Me.GB_05.Text = "GB_05"
        '
        'GB_06
        '
        Me.GB_06.Location = New System.Drawing.Point(324, 86)
        Me.GB_06.Name = "GB_06"
        Me.GB_06.Size = New System.Drawing.Size(150, 60)
        Me.GB_06.TabIndex = 26
        Me.GB_06.Text = "GB_06"
        '
        'GB_07
        '
        Me.GB_07.Location = New System.Drawing.Point(8, 152)
        Me.GB_07.Name = "GB_07"
        Me.GB_07.Size = New System.Drawing.Size(150, 60)
        Me.GB_07.TabIndex = 27
        Me.GB_07.Text = "GB_07"
        '
        'GB_08
        '
        Me.GB_08.Location = New System.Drawing.Point(166, 152)
        Me.GB_08.Name = "GB_08"
        Me.GB_08.Size = New System.Drawing.Size(150, 60)
        Me.GB_08.TabIndex = 28
        Me.GB_08.Text = "GB_08"
        '
        'GB_09
        '
        Me.GB_09.Location = New System.Drawing.Point(324, 152)
        Me.GB_09.Name = "GB_09"
        Me.GB_09.Size = New System.Drawing.Size(150, 60)
        Me.GB_09.TabIndex = 29
        Me.GB_09.Text = "GB_09"
        '
        'GB_10
        '
        Me.GB_10.Location = New System.Drawing.Point(8, 218)
        Me.GB_10.Name = "GB_10"
        Me.GB_10.Size = New System.Drawing.Size(150, 60)
        Me.GB_10.TabIndex = 30
        Me.GB_10.Text = "GB_10"
        '
        'GB_pr
        '
        Me.GB_pr.Location = New System.Drawing.Point(12, 638)
        Me.GB_pr.Name = "GB_pr"
        Me.GB_pr.Size = New System.Drawing.Size(150, 60)
        Me.GB_pr.TabIndex = 31
        Me.GB_pr.Text = "GB_pr"
        '
        'GB_wr
        '
        Me.GB_wr.Location = New System.Drawing.Point(170, 638)
        Me.GB_wr.Name = "GB_wr"
        Me.GB_wr.Size = New System.Drawing.Size(150, 60)
        Me.GB_wr.TabIndex = 32
        Me.GB_wr.Text = "GB_wr"
        '
        'GB_re
        '
        Me.GB_re.Location = New System.Drawing.Point(328, 638)
        Me.GB_re.Name = "GB_re"
        Me.GB_re.Size = New System.Drawing.Size(150, 60)
        Me.GB_re.TabIndex = 33
        Me.GB_re.Text = "GB_re"
        '
        'GB_aw
        '
        Me.GB_aw.Location = New System.Drawing.Point(12, 704)
        Me.GB_aw.Name = "GB_aw"
        Me.GB_aw.Size = New System.Drawing.Size(150, 60)
        Me.GB_aw.TabIndex = 34
        Me.GB_aw.Text = "GB_aw"
        '
        'GB_lwa
        '
        Me.GB_lwa.Location = New System.Drawing.Point(170, 704)
        Me.GB_lwa.Name = "GB_lwa"
        Me.GB_lwa.Size = New System.Drawing.Size(150, 60)
        Me.GB_lwa.TabIndex = 35
        Me.GB_lwa.Text = "GB_lwa"
        '
        'GB_dwa
        '
        Me.GB_dwa.Location = New System.Drawing.Point(328, 704)
        Me.GB_dwa.Name = "GB_dwa"
        Me.GB_dwa.Size = New System.Drawing.Size(150, 60)
        Me.GB_dwa.TabIndex = 36
        Me.GB_dwa.Text = "GB_dwa"
        '
        'GB_wwa
        '
        Me.GB_wwa.Location = New System.Drawing.Point(12, 770)
        Me.GB_wwa.Name = "GB_wwa"
        Me.GB_wwa.Size = New System.Drawing.Size(150, 60)
        Me.GB_wwa.TabIndex = 37
        Me.GB_wwa.Text = "GB_wwa"
        '
        'GB_awa
        '
        Me.GB_awa.Location = New System.Drawing.Point(170, 770)
        Me.GB_awa.Name = "GB_awa"
        Me.GB_awa.Size = New System.Drawing.Size(150, 60)
        Me.GB_awa.TabIndex = 38
        Me.GB_awa.Text = "GB_awa"
        '
        'GB_HW
        '
        Me.GB_HW.Location = New System.Drawing.Point(328, 770)
        Me.GB_HW.Name = "GB_HW"
        Me.GB_HW.Size = New System.Drawing.Size(150, 60)
        Me.GB_HW.TabIndex = 39
        Me.GB_HW.Text = "GB_HW"
        '
        'LabelVersion
        '
        Me.LabelVersion.Location = New System.Drawing.Point(12, 836)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(180, 20)
        Me.LabelVersion.TabIndex = 40
        Me.LabelVersion.Text = "LabelVersion"
        '
        'CloseButton
        '
        Me.CloseButton.Location = New System.Drawing.Point(200, 836)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(90, 25)
        Me.CloseButton.TabIndex = 41
        Me.CloseButton.Text = "OK"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'FFuehrung_Laufzeit
        '
        Me.AcceptButton = Me.CloseButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 871)
        Me.Controls.Add(Me.ModeCombo)
        Me.Controls.Add(Me.ComponentsGroup)
        Me.Controls.Add(Me.Group2)
        Me.Controls.Add(Me.Group3)
        Me.Controls.Add(Me.Group4)
        Me.Controls.Add(Me.Group5)
        Me.Controls.Add(Me.GB_sd)
        Me.Controls.Add(Me.GB_pr)
        Me.Controls.Add(Me.GB_wr)
        Me.Controls.Add(Me.GB_re)
        Me.Controls.Add(Me.GB_aw)
        Me.Controls.Add(Me.GB_lwa)
        Me.Controls.Add(Me.GB_dwa)
        Me.Controls.Add(Me.GB_wwa)
        Me.Controls.Add(Me.GB_awa)
        Me.Controls.Add(Me.GB_HW)
        Me.Controls.Add(Me.LabelVersion)
        Me.Controls.Add(Me.CloseButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FFuehrung_Laufzeit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Führung Laufzeit"
        Me.GB_HW.ResumeLayout(False)
        Me.GB_HW.PerformLayout()
        Me.GB_awa.ResumeLayout(False)
        Me.GB_awa.PerformLayout()
        Me.GB_wwa.ResumeLayout(False)
        Me.GB_wwa.PerformLayout()
        Me.GB_dwa.ResumeLayout(False)
        Me.GB_dwa.PerformLayout()
        Me.GB_lwa.ResumeLayout(False)
        Me.GB_lwa.PerformLayout()
        Me.GB_aw.ResumeLayout(False)
        Me.GB_aw.PerformLayout()
        Me.GB_re.ResumeLayout(False)
        Me.GB_re.PerformLayout()
        Me.GB_wr.ResumeLayout(False)
        Me.GB_wr.PerformLayout()
        Me.GB_pr.ResumeLayout(False)
        Me.GB_pr.PerformLayout()
        Me.GB_10.ResumeLayout(False)
        Me.GB_10.PerformLayout()
        Me.GB_09.ResumeLayout(False)
        Me.GB_09.PerformLayout()
        Me.GB_08.ResumeLayout(False)
        Me.GB_08.PerformLayout()
        Me.GB_07.ResumeLayout(False)
        Me.GB_07.PerformLayout()
        Me.GB_06.ResumeLayout(False)
        Me.GB_06.PerformLayout()
        Me.GB_05.ResumeLayout(False)
        Me.GB_05.PerformLayout()
        Me.GB_04.ResumeLayout(False)
        Me.GB_04.PerformLayout()
        Me.GB_03.ResumeLayout(False)
        Me.GB_03.PerformLayout()
        Me.GB_02.ResumeLayout(False)
        Me.GB_02.PerformLayout()
        Me.GB_01.ResumeLayout(False)
        Me.GB_01.PerformLayout()
        Me.GB_sd.ResumeLayout(False)
        Me.GB_sd.PerformLayout()
        Me.Group5.ResumeLayout(False)
        Me.Group5.PerformLayout()
        Me.Group4.ResumeLayout(False)
        Me.Group4.PerformLayout()
        Me.Group3.ResumeLayout(False)
        Me.Group3.PerformLayout()
        Me.Group2.ResumeLayout(False)
        Me.Group2.PerformLayout()
        Me.ComponentsGroup.ResumeLayout(False)
        Me.ComponentsGroup.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ModeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents ComponentsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents FanControl As System.Windows.Forms.CheckBox
    Friend WithEvents PumpControl As System.Windows.Forms.CheckBox
    Friend WithEvents InfraredHeatingControl As System.Windows.Forms.CheckBox
    Friend WithEvents LightingControl As System.Windows.Forms.CheckBox
    Friend WithEvents Compressor1Control As System.Windows.Forms.CheckBox
    Friend WithEvents Compressor2Control As System.Windows.Forms.CheckBox
    Friend WithEvents Group2 As System.Windows.Forms.GroupBox
    Friend WithEvents TariffCheck As System.Windows.Forms.CheckBox
    Friend WithEvents PhotovoltaicCheck As System.Windows.Forms.CheckBox
    Friend WithEvents Group3 As System.Windows.Forms.GroupBox
    Friend WithEvents SupplyBlock1Check As System.Windows.Forms.CheckBox
    Friend WithEvents SupplyBlock3Check As System.Windows.Forms.CheckBox
    Friend WithEvents Group4 As System.Windows.Forms.GroupBox
    Friend WithEvents OptionCheck As System.Windows.Forms.CheckBox
    Friend WithEvents BivalentShareText As System.Windows.Forms.Label
    Friend WithEvents Group5 As System.Windows.Forms.GroupBox
    Friend WithEvents FanShareText As System.Windows.Forms.Label
    Friend WithEvents LightingShareText As System.Windows.Forms.Label
    Friend WithEvents GB_sd As System.Windows.Forms.GroupBox
    Friend WithEvents GB_01 As System.Windows.Forms.GroupBox
    Friend WithEvents GB_02 As System.Windows.Forms.GroupBox
    Friend WithEvents GB_03 As System.Windows.Forms.GroupBox
    Friend WithEvents GB_04 As System.Windows.Forms.GroupBox
    Friend WithEvents GB_05 As System.Windows.Forms.GroupBox
    Friend WithEvents GB_06 As System.Windows.Forms.GroupBox
    Friend WithEvents GB_07 As System.Windows.Forms.GroupBox
    Friend WithEvents GB_08 As System.Windows.Forms.GroupBox
    Friend WithEvents GB_09 As System.Windows.Forms.GroupBox
    Friend WithEvents GB_10 As System.Windows.Forms.GroupBox
    Friend WithEvents GB_pr As System.Windows.Forms.GroupBox
    Friend WithEvents GB_wr As System.Windows.Forms.GroupBox
    Friend WithEvents GB_re As System.Windows.Forms.GroupBox
    Friend WithEvents GB_aw As System.Windows.Forms.GroupBox
    Friend WithEvents GB_lwa As System.Windows.Forms.GroupBox
    Friend WithEvents GB_dwa As System.Windows.Forms.GroupBox
    Friend WithEvents GB_wwa As System.Windows.Forms.GroupBox
    Friend WithEvents GB_awa As System.Windows.Forms.GroupBox
    Friend WithEvents GB_HW As System.Windows.Forms.GroupBox
    Friend WithEvents LabelVersion As System.Windows.Forms.Label
    Friend WithEvents CloseButton As System.Windows.Forms.Button

End Class
