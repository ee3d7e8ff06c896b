<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FHilfsrechner_Verbrauch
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
        Me.FuelLabel = New System.Windows.Forms.Label()
        Me.FuelComboBox = New System.Windows.Forms.ComboBox()
        Me.ValueLabel = New System.Windows.Forms.Label()
        Me.ValueTextBox = New System.Windows.Forms.TextBox()
        Me.SecondValueLabel = New System.Windows.Forms.Label()
        Me.SecondValueTextBox = New System.Windows.Forms.TextBox()
        Me.ResultLabel = New System.Windows.Forms.Label()
        Me.ResultTextBox = New System.Windows.Forms.TextBox()
        Me.ResultUnitLabel = New System.Windows.Forms.Label()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.CancelBtn = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'FuelLabel
        '
        Me.FuelLabel.AutoSize = True
        Me.FuelLabel.Location = New System.Drawing.Point(12, 15)
        Me.FuelLabel.Name = "FuelLabel"
        Me.FuelLabel.Size = New System.Drawing.Size(39, 13)
        Me.FuelLabel.TabIndex = 0
        Me.FuelLabel.Text = "Brennstoff"
        '
        'FuelComboBox
        '
        Me.FuelComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FuelComboBox.FormattingEnabled = True
        Me.FuelComboBox.Location = New System.Drawing.Point(140, 12)
        Me.FuelComboBox.Name = "FuelComboBox"
        Me.FuelComboBox.Size = New System.Drawing.Size(200, 21)
        Me.FuelComboBox.TabIndex = 1
        '
        'ValueLabel
        '
        Me.ValueLabel.AutoSize = True
        Me.ValueLabel.Location = New System.Drawing.Point(12, 44)
        Me.ValueLabel.Name = "ValueLabel"
        Me.ValueLabel.Size = New System.Drawing.Size(39, 13)
        Me.ValueLabel.TabIndex = 2
        Me.ValueLabel.Text = "Verbrauch"
        '
        'ValueTextBox
        '
        Me.ValueTextBox.Location = New System.Drawing.Point(140, 41)
        Me.ValueTextBox.Name = "ValueTextBox"
        Me.ValueTextBox.Size = New System.Drawing.Size(100, 20)
        Me.ValueTextBox.TabIndex = 3
        Me.ValueTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SecondValueLabel
        '
        Me.SecondValueLabel.AutoSize = True
        Me.SecondValueLabel.Location = New System.Drawing.Point(12, 70)
        Me.SecondValueLabel.Name = "SecondValueLabel"
        Me.SecondValueLabel.Size = New System.Drawing.Size(39, 13)
        Me.SecondValueLabel.TabIndex = 4
        Me.SecondValueLabel.Text = "Nutzungsgrad in %"
        '
        'SecondValueTextBox
        '
        Me.SecondValueTextBox.Location = New System.Drawing.Point(140, 67)
        Me.SecondValueTextBox.Name = "SecondValueTextBox"
        Me.SecondValueTextBox.Size = New System.Drawing.Size(100, 20)
        Me.SecondValueTextBox.TabIndex = 5
        Me.SecondValueTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ResultLabel
        '
        Me.ResultLabel.AutoSize = True
        Me.ResultLabel.Location = New System.Drawing.Point(12, 96)
        Me.ResultLabel.Name = "ResultLabel"
        Me.ResultLabel.Size = New System.Drawing.Size(39, 13)
        Me.ResultLabel.TabIndex = 6
        Me.ResultLabel.Text = "Wärmebedarf"
        '
        'ResultTextBox
        '
        Me.ResultTextBox.Location = New System.Drawing.Point(140, 93)
        Me.ResultTextBox.Name = "ResultTextBox"
        Me.ResultTextBox.Size = New System.Drawing.Size(100, 20)
        Me.ResultTextBox.TabIndex = 7
        Me.ResultTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ResultUnitLabel
        '
        Me.ResultUnitLabel.AutoSize = True
        Me.ResultUnitLabel.Location = New System.Drawing.Point(246, 96)
        Me.ResultUnitLabel.Name = "ResultUnitLabel"
        Me.ResultUnitLabel.Size = New System.Drawing.Size(39, 13)
        Me.ResultUnitLabel.TabIndex = 8
        Me.ResultUnitLabel.Text = ""
        '
        'OkButton
        '
        Me.OkButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OkButton.Location = New System.Drawing.Point(178, 128)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(81, 23)
        Me.OkButton.TabIndex = 9
        Me.OkButton.Text = "OK"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'CancelBtn
        '
        Me.CancelBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelBtn.Location = New System.Drawing.Point(265, 128)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(81, 23)
        Me.CancelBtn.TabIndex = 10
        Me.CancelBtn.Text = "Abbrechen"
        Me.CancelBtn.UseVisualStyleBackColor = True
        '
        'FHilfsrechner_Verbrauch
        '
        Me.AcceptButton = Me.OkButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancelBtn
        Me.ClientSize = New System.Drawing.Size(358, 163)
        Me.Controls.Add(Me.FuelLabel)
        Me.Controls.Add(Me.FuelComboBox)
        Me.Controls.Add(Me.ValueLabel)
        Me.Controls.Add(Me.ValueTextBox)
        Me.Controls.Add(Me.SecondValueLabel)
        Me.Controls.Add(Me.SecondValueTextBox)
        Me.Controls.Add(Me.ResultLabel)
        Me.Controls.Add(Me.ResultTextBox)
        Me.Controls.Add(Me.ResultUnitLabel)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.CancelBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FHilfsrechner_Verbrauch"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Hilfsrechner Verbrauch"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FuelLabel As System.Windows.Forms.Label
    Friend WithEvents FuelComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ValueLabel As System.Windows.Forms.Label
    Friend WithEvents ValueTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SecondValueLabel As System.Windows.Forms.Label
    Friend WithEvents SecondValueTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ResultLabel As System.Windows.Forms.Label
    Friend WithEvents ResultTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ResultUnitLabel As System.Windows.Forms.Label
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents CancelBtn As System.Windows.Forms.Button
End Class
