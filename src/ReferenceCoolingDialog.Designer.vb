<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReferenceCoolingDialog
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
        Me.TypeNumberLabel = New System.Windows.Forms.Label()
        Me.PlantNumberLabel = New System.Windows.Forms.Label()
        Me.UseDefaultsRadioButton = New System.Windows.Forms.RadioButton()
        Me.OwnValuesRadioButton = New System.Windows.Forms.RadioButton()
        Me.NameTextBox = New System.Windows.Forms.TextBox()
        Me.BasePriceTextBox = New System.Windows.Forms.TextBox()
        Me.EnergyPriceTextBox = New System.Windows.Forms.TextBox()
        Me.PriceIncreaseTextBox = New System.Windows.Forms.TextBox()
        Me.PurchaseCostTextBox = New System.Windows.Forms.TextBox()
        Me.CommissioningComboBox = New System.Windows.Forms.ComboBox()
        Me.CommissioningDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.CancelBtn = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TypeNumberLabel
        '
        Me.TypeNumberLabel.Location = New System.Drawing.Point(377, 12)
        Me.TypeNumberLabel.Name = "TypeNumberLabel"
        Me.TypeNumberLabel.Size = New System.Drawing.Size(13, 13)
        Me.TypeNumberLabel.TabIndex = 0
        Me.TypeNumberLabel.AutoSize = True
        Me.TypeNumberLabel.Visible = False
        '
        'PlantNumberLabel
        '
        Me.PlantNumberLabel.Location = New System.Drawing.Point(396, 12)
        Me.PlantNumberLabel.Name = "PlantNumberLabel"
        Me.PlantNumberLabel.Size = New System.Drawing.Size(13, 13)
        Me.PlantNumberLabel.TabIndex = 1
        Me.PlantNumberLabel.AutoSize = True
        Me.PlantNumberLabel.Visible = False
        '
        'UseDefaultsRadioButton
        '
        Me.UseDefaultsRadioButton.Location = New System.Drawing.Point(12, 12)
        Me.UseDefaultsRadioButton.Name = "UseDefaultsRadioButton"
        Me.UseDefaultsRadioButton.Size = New System.Drawing.Size(200, 17)
        Me.UseDefaultsRadioButton.TabIndex = 2
        Me.UseDefaultsRadioButton.TabStop = True
        Me.UseDefaultsRadioButton.UseVisualStyleBackColor = True
        '
        'OwnValuesRadioButton
        '
        Me.OwnValuesRadioButton.Location = New System.Drawing.Point(12, 38)
        Me.OwnValuesRadioButton.Name = "OwnValuesRadioButton"
        Me.OwnValuesRadioButton.Size = New System.Drawing.Size(200, 17)
        Me.OwnValuesRadioButton.TabIndex = 3
        Me.OwnValuesRadioButton.TabStop = True
        Me.OwnValuesRadioButton.UseVisualStyleBackColor = True
        '
        'NameTextBox
        '
        Me.NameTextBox.Location = New System.Drawing.Point(164, 66)
        Me.NameTextBox.Name = "NameTextBox"
        Me.NameTextBox.Size = New System.Drawing.Size(207, 20)
        Me.NameTextBox.TabIndex = 4
        Me.NameTextBox.BackColor = System.Drawing.Color.White
        Me.NameTextBox.MaxLength = 50
        '
        'BasePriceTextBox
        '
        Me.BasePriceTextBox.Location = New System.Drawing.Point(164, 92)
        Me.BasePriceTextBox.Name = "BasePriceTextBox"
        Me.BasePriceTextBox.Size = New System.Drawing.Size(90, 20)
        Me.BasePriceTextBox.TabIndex = 5
        Me.BasePriceTextBox.BackColor = System.Drawing.Color.White
        Me.BasePriceTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'EnergyPriceTextBox
        '
        Me.EnergyPriceTextBox.Location = New System.Drawing.Point(164, 118)
        Me.EnergyPriceTextBox.Name = "EnergyPriceTextBox"
        Me.EnergyPriceTextBox.Size = New System.Drawing.Size(90, 20)
        Me.EnergyPriceTextBox.TabIndex = 6
        Me.EnergyPriceTextBox.BackColor = System.Drawing.Color.White
        Me.EnergyPriceTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PriceIncreaseTextBox
        '
        Me.PriceIncreaseTextBox.Location = New System.Drawing.Point(164, 144)
        Me.PriceIncreaseTextBox.Name = "PriceIncreaseTextBox"
        Me.PriceIncreaseTextBox.Size = New System.Drawing.Size(90, 20)
        Me.PriceIncreaseTextBox.TabIndex = 7
        Me.PriceIncreaseTextBox.BackColor = System.Drawing.Color.White
        Me.PriceIncreaseTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PurchaseCostTextBox
        '
        Me.PurchaseCostTextBox.Location = New System.Drawing.Point(164, 170)
        Me.PurchaseCostTextBox.Name = "PurchaseCostTextBox"
        Me.PurchaseCostTextBox.Size = New System.Drawing.Size(90, 20)
        Me.PurchaseCostTextBox.TabIndex = 8
        Me.PurchaseCostTextBox.BackColor = System.Drawing.Color.White
        Me.PurchaseCostTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CommissioningComboBox
        '
        Me.CommissioningComboBox.Location = New System.Drawing.Point(12, 200)
        Me.CommissioningComboBox.Name = "CommissioningComboBox"
        Me.CommissioningComboBox.Size = New System.Drawing.Size(405, 21)
        Me.CommissioningComboBox.TabIndex = 9
        Me.CommissioningComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CommissioningComboBox.FormattingEnabled = True
        '
        'CommissioningDatePicker
        '
        Me.CommissioningDatePicker.Location = New System.Drawing.Point(164, 230)
        Me.CommissioningDatePicker.Name = "CommissioningDatePicker"
        Me.CommissioningDatePicker.Size = New System.Drawing.Size(207, 20)
        Me.CommissioningDatePicker.TabIndex = 10
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OkButton, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CancelBtn, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(119, 266)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(204, 30)
        Me.TableLayoutPanel1.TabIndex = 11
        Me.TableLayoutPanel1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(3, 3)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(96, 23)
        Me.OkButton.TabIndex = 12
        Me.OkButton.Text = "OK"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'CancelBtn
        '
        Me.CancelBtn.Location = New System.Drawing.Point(105, 3)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(96, 23)
        Me.CancelBtn.TabIndex = 13
        Me.CancelBtn.Text = "Abbrechen"
        Me.CancelBtn.UseVisualStyleBackColor = True
        '
        'ReferenceCoolingDialog
        '
        Me.AcceptButton = Me.OkButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.CancelBtn
        Me.ClientSize = New System.Drawing.Size(443, 306)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.CommissioningDatePicker)
        Me.Controls.Add(Me.CommissioningComboBox)
        Me.Controls.Add(Me.PurchaseCostTextBox)
        Me.Controls.Add(Me.PriceIncreaseTextBox)
        Me.Controls.Add(Me.EnergyPriceTextBox)
        Me.Controls.Add(Me.BasePriceTextBox)
        Me.Controls.Add(Me.NameTextBox)
        Me.Controls.Add(Me.OwnValuesRadioButton)
        Me.Controls.Add(Me.UseDefaultsRadioButton)
        Me.Controls.Add(Me.PlantNumberLabel)
        Me.Controls.Add(Me.TypeNumberLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ReferenceCoolingDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Referenzkälte"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TypeNumberLabel As System.Windows.Forms.Label
    Friend WithEvents PlantNumberLabel As System.Windows.Forms.Label
    Friend WithEvents UseDefaultsRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents OwnValuesRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents BasePriceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EnergyPriceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PriceIncreaseTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PurchaseCostTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CommissioningComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CommissioningDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents CancelBtn As System.Windows.Forms.Button
End Class
