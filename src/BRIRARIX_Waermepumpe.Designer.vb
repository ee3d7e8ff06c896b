<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIRARIX_Waermepumpe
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
        Me.KindOptionButton = New System.Windows.Forms.RadioButton()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.NameTextBox = New System.Windows.Forms.TextBox()
        Me.ManufacturerNameField = New System.Windows.Forms.TextBox()
        Me.ManufacturerButton = New System.Windows.Forms.Button()
        Me.HeatingPowerTextBox = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.CoolingPowerTextBox = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.DetailsButton = New System.Windows.Forms.Button()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.MaxFlowTempTextBox = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.ListView10 = New System.Windows.Forms.ListView()
        Me.CostItemEditButton = New System.Windows.Forms.Button()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.ListView8 = New System.Windows.Forms.ListView()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.CancelBtn = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'KindOptionButton
        '
        Me.KindOptionButton.Location = New System.Drawing.Point(12, 12)
        Me.KindOptionButton.Name = "KindOptionButton"
        Me.KindOptionButton.Size = New System.Drawing.Size(200, 17)
        Me.KindOptionButton.TabIndex = 0
        Me.KindOptionButton.TabStop = True
        Me.KindOptionButton.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(590, 12)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(13, 13)
        Me.Label26.TabIndex = 1
        Me.Label26.AutoSize = True
        Me.Label26.Visible = False
        '
        'NameTextBox
        '
        Me.NameTextBox.Location = New System.Drawing.Point(164, 40)
        Me.NameTextBox.Name = "NameTextBox"
        Me.NameTextBox.Size = New System.Drawing.Size(250, 20)
        Me.NameTextBox.TabIndex = 2
        Me.NameTextBox.BackColor = System.Drawing.Color.White
        Me.NameTextBox.MaxLength = 50
        '
        'ManufacturerNameField
        '
        Me.ManufacturerNameField.Location = New System.Drawing.Point(164, 66)
        Me.ManufacturerNameField.Name = "ManufacturerNameField"
        Me.ManufacturerNameField.Size = New System.Drawing.Size(250, 20)
        Me.ManufacturerNameField.TabIndex = 3
        Me.ManufacturerNameField.BackColor = System.Drawing.Color.White
        Me.ManufacturerNameField.ReadOnly = True
        '
        'ManufacturerButton
        '
        Me.ManufacturerButton.Location = New System.Drawing.Point(420, 65)
        Me.ManufacturerButton.Name = "ManufacturerButton"
        Me.ManufacturerButton.Size = New System.Drawing.Size(115, 23)
        Me.ManufacturerButton.TabIndex = 4
        Me.ManufacturerButton.Text = "Hersteller"
        Me.ManufacturerButton.UseVisualStyleBackColor = True
        '
        'HeatingPowerTextBox
        '
        Me.HeatingPowerTextBox.Location = New System.Drawing.Point(164, 96)
        Me.HeatingPowerTextBox.Name = "HeatingPowerTextBox"
        Me.HeatingPowerTextBox.Size = New System.Drawing.Size(90, 20)
        Me.HeatingPowerTextBox.TabIndex = 5
        Me.HeatingPowerTextBox.BackColor = System.Drawing.Color.White
        Me.HeatingPowerTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.HeatingPowerTextBox.ReadOnly = True
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(380, 96)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(90, 20)
        Me.TextBox3.TabIndex = 6
        Me.TextBox3.BackColor = System.Drawing.Color.White
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox3.ReadOnly = True
        '
        'CoolingPowerTextBox
        '
        Me.CoolingPowerTextBox.Location = New System.Drawing.Point(164, 122)
        Me.CoolingPowerTextBox.Name = "CoolingPowerTextBox"
        Me.CoolingPowerTextBox.Size = New System.Drawing.Size(90, 20)
        Me.CoolingPowerTextBox.TabIndex = 7
        Me.CoolingPowerTextBox.BackColor = System.Drawing.Color.White
        Me.CoolingPowerTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CoolingPowerTextBox.ReadOnly = True
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(380, 122)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(90, 20)
        Me.TextBox8.TabIndex = 8
        Me.TextBox8.BackColor = System.Drawing.Color.White
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox8.ReadOnly = True
        '
        'DetailsButton
        '
        Me.DetailsButton.Location = New System.Drawing.Point(164, 148)
        Me.DetailsButton.Name = "DetailsButton"
        Me.DetailsButton.Size = New System.Drawing.Size(115, 23)
        Me.DetailsButton.TabIndex = 9
        Me.DetailsButton.Text = "Messwerte"
        Me.DetailsButton.UseVisualStyleBackColor = True
        '
        'ComboBox2
        '
        Me.ComboBox2.Location = New System.Drawing.Point(164, 180)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(200, 21)
        Me.ComboBox2.TabIndex = 10
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        '
        'ComboBox3
        '
        Me.ComboBox3.Location = New System.Drawing.Point(380, 180)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(60, 21)
        Me.ComboBox3.TabIndex = 11
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(164, 206)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(90, 20)
        Me.TextBox26.TabIndex = 12
        Me.TextBox26.BackColor = System.Drawing.Color.White
        Me.TextBox26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(380, 206)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(90, 20)
        Me.TextBox11.TabIndex = 13
        Me.TextBox11.BackColor = System.Drawing.Color.White
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(12, 234)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(180, 17)
        Me.CheckBox1.TabIndex = 14
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(200, 234)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(180, 17)
        Me.CheckBox2.TabIndex = 15
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(164, 258)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(90, 20)
        Me.TextBox4.TabIndex = 16
        Me.TextBox4.BackColor = System.Drawing.Color.White
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'MaxFlowTempTextBox
        '
        Me.MaxFlowTempTextBox.Location = New System.Drawing.Point(380, 258)
        Me.MaxFlowTempTextBox.Name = "MaxFlowTempTextBox"
        Me.MaxFlowTempTextBox.Size = New System.Drawing.Size(90, 20)
        Me.MaxFlowTempTextBox.TabIndex = 17
        Me.MaxFlowTempTextBox.BackColor = System.Drawing.Color.White
        Me.MaxFlowTempTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(164, 284)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(90, 20)
        Me.TextBox10.TabIndex = 18
        Me.TextBox10.BackColor = System.Drawing.Color.White
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(380, 284)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(90, 20)
        Me.TextBox9.TabIndex = 19
        Me.TextBox9.BackColor = System.Drawing.Color.White
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ListView10
        '
        Me.ListView10.Location = New System.Drawing.Point(12, 314)
        Me.ListView10.Name = "ListView10"
        Me.ListView10.Size = New System.Drawing.Size(480, 100)
        Me.ListView10.TabIndex = 20
        Me.ListView10.HideSelection = False
        Me.ListView10.UseCompatibleStateImageBehavior = False
        '
        'CostItemEditButton
        '
        Me.CostItemEditButton.Location = New System.Drawing.Point(500, 314)
        Me.CostItemEditButton.Name = "CostItemEditButton"
        Me.CostItemEditButton.Size = New System.Drawing.Size(100, 23)
        Me.CostItemEditButton.TabIndex = 21
        Me.CostItemEditButton.Text = "Bearbeiten"
        Me.CostItemEditButton.UseVisualStyleBackColor = True
        '
        'Button33
        '
        Me.Button33.Location = New System.Drawing.Point(500, 343)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(100, 23)
        Me.Button33.TabIndex = 22
        Me.Button33.Text = "Löschen"
        Me.Button33.UseVisualStyleBackColor = True
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(12, 418)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(480, 13)
        Me.Label60.TabIndex = 23
        '
        'ListView8
        '
        Me.ListView8.Location = New System.Drawing.Point(12, 440)
        Me.ListView8.Name = "ListView8"
        Me.ListView8.Size = New System.Drawing.Size(480, 100)
        Me.ListView8.TabIndex = 24
        Me.ListView8.HideSelection = False
        Me.ListView8.UseCompatibleStateImageBehavior = False
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(500, 440)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(100, 23)
        Me.Button5.TabIndex = 25
        Me.Button5.Text = "Bearbeiten"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(500, 469)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(100, 23)
        Me.Button6.TabIndex = 26
        Me.Button6.Text = "Löschen"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OkButton, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CancelBtn, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(204, 552)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(204, 30)
        Me.TableLayoutPanel1.TabIndex = 27
        Me.TableLayoutPanel1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(3, 3)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(96, 23)
        Me.OkButton.TabIndex = 28
        Me.OkButton.Text = "OK"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'CancelBtn
        '
        Me.CancelBtn.Location = New System.Drawing.Point(105, 3)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(96, 23)
        Me.CancelBtn.TabIndex = 29
        Me.CancelBtn.Text = "Abbrechen"
        Me.CancelBtn.UseVisualStyleBackColor = True
        '
        'BRIRARIX_Waermepumpe
        '
        Me.AcceptButton = Me.OkButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.CancelBtn
        Me.ClientSize = New System.Drawing.Size(612, 592)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.ListView8)
        Me.Controls.Add(Me.Label60)
        Me.Controls.Add(Me.Button33)
        Me.Controls.Add(Me.CostItemEditButton)
        Me.Controls.Add(Me.ListView10)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.MaxFlowTempTextBox)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.TextBox11)
        Me.Controls.Add(Me.TextBox26)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.DetailsButton)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.CoolingPowerTextBox)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.HeatingPowerTextBox)
        Me.Controls.Add(Me.ManufacturerButton)
        Me.Controls.Add(Me.ManufacturerNameField)
        Me.Controls.Add(Me.NameTextBox)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.KindOptionButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BRIRARIX_Waermepumpe"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Wärmepumpe"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents KindOptionButton As System.Windows.Forms.RadioButton
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ManufacturerNameField As System.Windows.Forms.TextBox
    Friend WithEvents ManufacturerButton As System.Windows.Forms.Button
    Friend WithEvents HeatingPowerTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents CoolingPowerTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents DetailsButton As System.Windows.Forms.Button
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents MaxFlowTempTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents ListView10 As System.Windows.Forms.ListView
    Friend WithEvents CostItemEditButton As System.Windows.Forms.Button
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents ListView8 As System.Windows.Forms.ListView
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents CancelBtn As System.Windows.Forms.Button
End Class
