<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FHinweise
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
        Me.GetTitleLabel = New System.Windows.Forms.Label()
        Me.GetDateLabel = New System.Windows.Forms.Label()
        Me.GB_hw = New System.Windows.Forms.GroupBox()
        Me.GetDescriptionPanel = New System.Windows.Forms.Panel()
        Me.GetDescriptionTextBox = New System.Windows.Forms.TextBox()
        Me.GetOptionsGroupBox = New System.Windows.Forms.GroupBox()
        Me.GetOption1Button = New System.Windows.Forms.Button()
        Me.GetOption2Button = New System.Windows.Forms.Button()
        Me.GetOption3Button = New System.Windows.Forms.Button()
        Me.GB_s = New System.Windows.Forms.GroupBox()
        Me.GetDoNotShowCheckBox = New System.Windows.Forms.CheckBox()
        Me.GB_sd = New System.Windows.Forms.GroupBox()
        Me.GB_hw.SuspendLayout()
        Me.GetDescriptionPanel.SuspendLayout()
        Me.GetOptionsGroupBox.SuspendLayout()
        Me.GB_s.SuspendLayout()
        Me.GB_sd.SuspendLayout()
        Me.SuspendLayout()
        '
        'GetTitleLabel
        '
        Me.GetTitleLabel.Location = New System.Drawing.Point(12, 9)
        Me.GetTitleLabel.Name = "GetTitleLabel"
        Me.GetTitleLabel.Size = New System.Drawing.Size(460, 20)
        Me.GetTitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GetTitleLabel.TabIndex = 0
        '
        'GetDateLabel
        '
        Me.GetDateLabel.Location = New System.Drawing.Point(12, 32)
        Me.GetDateLabel.Name = "GetDateLabel"
        Me.GetDateLabel.Size = New System.Drawing.Size(460, 16)
        Me.GetDateLabel.TabIndex = 1
        '
        'GB_hw
        '
        Me.GB_hw.Controls.Add(Me.GetDescriptionPanel)
        Me.GB_hw.Controls.Add(Me.GetOptionsGroupBox)
        Me.GB_hw.Location = New System.Drawing.Point(12, 52)
        Me.GB_hw.Name = "GB_hw"
        Me.GB_hw.Size = New System.Drawing.Size(460, 325)
        Me.GB_hw.TabIndex = 2
        Me.GB_hw.TabStop = False
        '
        'GetDescriptionPanel
        '
        Me.GetDescriptionPanel.Controls.Add(Me.GetDescriptionTextBox)
        Me.GetDescriptionPanel.Location = New System.Drawing.Point(6, 19)
        Me.GetDescriptionPanel.Name = "GetDescriptionPanel"
        Me.GetDescriptionPanel.Size = New System.Drawing.Size(448, 298)
        Me.GetDescriptionPanel.TabIndex = 0
        '
        'GetDescriptionTextBox
        '
        Me.GetDescriptionTextBox.Location = New System.Drawing.Point(0, 0)
        Me.GetDescriptionTextBox.Name = "GetDescriptionTextBox"
        Me.GetDescriptionTextBox.Size = New System.Drawing.Size(448, 298)
        Me.GetDescriptionTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GetDescriptionTextBox.Multiline = True
        Me.GetDescriptionTextBox.ReadOnly = True
        Me.GetDescriptionTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GetDescriptionTextBox.TabIndex = 0
        '
        'GetOptionsGroupBox
        '
        Me.GetOptionsGroupBox.Controls.Add(Me.GetOption1Button)
        Me.GetOptionsGroupBox.Controls.Add(Me.GetOption2Button)
        Me.GetOptionsGroupBox.Controls.Add(Me.GetOption3Button)
        Me.GetOptionsGroupBox.Location = New System.Drawing.Point(6, 240)
        Me.GetOptionsGroupBox.Name = "GetOptionsGroupBox"
        Me.GetOptionsGroupBox.Size = New System.Drawing.Size(448, 77)
        Me.GetOptionsGroupBox.TabIndex = 1
        Me.GetOptionsGroupBox.TabStop = False
        '
        'GetOption1Button
        '
        Me.GetOption1Button.Location = New System.Drawing.Point(6, 19)
        Me.GetOption1Button.Name = "GetOption1Button"
        Me.GetOption1Button.Size = New System.Drawing.Size(140, 50)
        Me.GetOption1Button.TabIndex = 0
        Me.GetOption1Button.UseVisualStyleBackColor = True
        '
        'GetOption2Button
        '
        Me.GetOption2Button.Location = New System.Drawing.Point(154, 19)
        Me.GetOption2Button.Name = "GetOption2Button"
        Me.GetOption2Button.Size = New System.Drawing.Size(140, 50)
        Me.GetOption2Button.TabIndex = 1
        Me.GetOption2Button.UseVisualStyleBackColor = True
        '
        'GetOption3Button
        '
        Me.GetOption3Button.Location = New System.Drawing.Point(302, 19)
        Me.GetOption3Button.Name = "GetOption3Button"
        Me.GetOption3Button.Size = New System.Drawing.Size(140, 50)
        Me.GetOption3Button.TabIndex = 2
        Me.GetOption3Button.UseVisualStyleBackColor = True
        '
        'GB_s
        '
        Me.GB_s.Controls.Add(Me.GetDoNotShowCheckBox)
        Me.GB_s.Location = New System.Drawing.Point(12, 383)
        Me.GB_s.Name = "GB_s"
        Me.GB_s.Size = New System.Drawing.Size(225, 45)
        Me.GB_s.TabIndex = 3
        Me.GB_s.TabStop = False
        '
        'GetDoNotShowCheckBox
        '
        Me.GetDoNotShowCheckBox.Location = New System.Drawing.Point(6, 19)
        Me.GetDoNotShowCheckBox.Name = "GetDoNotShowCheckBox"
        Me.GetDoNotShowCheckBox.Size = New System.Drawing.Size(213, 17)
        Me.GetDoNotShowCheckBox.TabIndex = 0
        Me.GetDoNotShowCheckBox.UseVisualStyleBackColor = True
        '
        'GB_sd
        '
        Me.GB_sd.Location = New System.Drawing.Point(247, 383)
        Me.GB_sd.Name = "GB_sd"
        Me.GB_sd.Size = New System.Drawing.Size(225, 45)
        Me.GB_sd.TabIndex = 4
        Me.GB_sd.TabStop = False
        '
        'FHinweise
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 440)
        Me.Controls.Add(Me.GetTitleLabel)
        Me.Controls.Add(Me.GetDateLabel)
        Me.Controls.Add(Me.GB_hw)
        Me.Controls.Add(Me.GB_s)
        Me.Controls.Add(Me.GB_sd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Name = "FHinweise"
        Me.GB_sd.ResumeLayout(False)
        Me.GB_s.ResumeLayout(False)
        Me.GetOptionsGroupBox.ResumeLayout(False)
        Me.GetDescriptionPanel.ResumeLayout(False)
        Me.GB_hw.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GetTitleLabel As System.Windows.Forms.Label
    Friend WithEvents GetDateLabel As System.Windows.Forms.Label
    Friend WithEvents GB_hw As System.Windows.Forms.GroupBox
    Friend WithEvents GetDescriptionPanel As System.Windows.Forms.Panel
    Friend WithEvents GetDescriptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GetOptionsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents GetOption1Button As System.Windows.Forms.Button
    Friend WithEvents GetOption2Button As System.Windows.Forms.Button
    Friend WithEvents GetOption3Button As System.Windows.Forms.Button
    Friend WithEvents GB_s As System.Windows.Forms.GroupBox
    Friend WithEvents GetDoNotShowCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GB_sd As System.Windows.Forms.GroupBox
End Class
