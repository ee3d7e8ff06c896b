<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FPreisBrennstoffDetails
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
        Me.GroupBox1_ueberschrift = New System.Windows.Forms.GroupBox()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.GroupBox2_nutz = New System.Windows.Forms.GroupBox()
        Me.Label207 = New System.Windows.Forms.Label()
        Me.PriceTrackBar1 = New System.Windows.Forms.TrackBar()
        Me.PriceLabel1 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.PriceTrackBar2 = New System.Windows.Forms.TrackBar()
        Me.PriceLabel2 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.PriceTrackBar3 = New System.Windows.Forms.TrackBar()
        Me.PriceLabel3 = New System.Windows.Forms.Label()
        Me.GroupBox5_Alternativ = New System.Windows.Forms.GroupBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.TaxComboBox = New System.Windows.Forms.ComboBox()
        Me.SpecialOptionControl = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.OptionCheckBox1 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox2 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox3 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox4 = New System.Windows.Forms.CheckBox()
        Me.OptionCheckBox5 = New System.Windows.Forms.CheckBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.GroupBox1_ueberschrift.SuspendLayout()
        Me.GroupBox2_nutz.SuspendLayout()
        Me.GroupBox5_Alternativ.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.PriceTrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriceTrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriceTrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1_ueberschrift
        '
        Me.GroupBox1_ueberschrift.Controls.Add(Me.Label103)
        Me.GroupBox1_ueberschrift.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1_ueberschrift.Name = "GroupBox1_ueberschrift"
        Me.GroupBox1_ueberschrift.Size = New System.Drawing.Size(200, 50)
        Me.GroupBox1_ueberschrift.TabIndex = 0
        Me.GroupBox1_ueberschrift.Text = "GroupBox1_ueberschrift"
        '
        'Label103
        '
        Me.Label103.Location = New System.Drawing.Point(8, 20)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(180, 20)
        Me.Label103.TabIndex = 1
        Me.Label103.Text = "Label103"
        '
        'GroupBox2_nutz
        '
        Me.GroupBox2_nutz.Controls.Add(Me.Label207)
        Me.GroupBox2_nutz.Controls.Add(Me.PriceTrackBar1)
        Me.GroupBox2_nutz.Controls.Add(Me.PriceLabel1)
        Me.GroupBox2_nutz.Controls.Add(Me.Label104)
        Me.GroupBox2_nutz.Controls.Add(Me.PriceTrackBar2)
        Me.GroupBox2_nutz.Controls.Add(Me.PriceLabel2)
        Me.GroupBox2_nutz.Controls.Add(Me.Label105)
        Me.GroupBox2_nutz.Controls.Add(Me.PriceTrackBar3)
        Me.GroupBox2_nutz.Controls.Add(Me.PriceLabel3)
        Me.GroupBox2_nutz.Location = New System.Drawing.Point(12, 68)
        Me.GroupBox2_nutz.Name = "GroupBox2_nutz"
        Me.GroupBox2_nutz.Size = New System.Drawing.Size(436, 177)
        Me.GroupBox2_nutz.TabIndex = 2
        Me.GroupBox2_nutz.Text = "GroupBox2_nutz"
        '
        'Label207
        '
        Me.Label207.Location = New System.Drawing.Point(8, 20)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(180, 20)
        Me.Label207.TabIndex = 3
        Me.Label207.Text = "Minimum:"
        '
        'PriceTrackBar1
        '
        Me.PriceTrackBar1.Location = New System.Drawing.Point(196, 20)
        Me.PriceTrackBar1.Name = "PriceTrackBar1"
        Me.PriceTrackBar1.AutoSize = False
        Me.PriceTrackBar1.Size = New System.Drawing.Size(160, 45)
        Me.PriceTrackBar1.TabIndex = 4
        Me.PriceTrackBar1.Maximum = 100000
        Me.PriceTrackBar1.TickFrequency = 1000
        Me.PriceTrackBar1.LargeChange = 100
        '
        'PriceLabel1
        '
        Me.PriceLabel1.Location = New System.Drawing.Point(364, 20)
        Me.PriceLabel1.Name = "PriceLabel1"
        Me.PriceLabel1.Size = New System.Drawing.Size(60, 20)
        Me.PriceLabel1.TabIndex = 5
        Me.PriceLabel1.Text = "0,00"
        '
        'Label104
        '
        Me.Label104.Location = New System.Drawing.Point(8, 71)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(180, 20)
        Me.Label104.TabIndex = 6
        Me.Label104.Text = "Maximum:"
        '
        'PriceTrackBar2
        '
        Me.PriceTrackBar2.Location = New System.Drawing.Point(196, 71)
        Me.PriceTrackBar2.Name = "PriceTrackBar2"
        Me.PriceTrackBar2.AutoSize = False
        Me.PriceTrackBar2.Size = New System.Drawing.Size(160, 45)
        Me.PriceTrackBar2.TabIndex = 7
        Me.PriceTrackBar2.Maximum = 100000
        Me.PriceTrackBar2.TickFrequency = 1000
        Me.PriceTrackBar2.LargeChange = 100
        '
        'PriceLabel2
        '
        Me.PriceLabel2.Location = New System.Drawing.Point(364, 71)
        Me.PriceLabel2.Name = "PriceLabel2"
        Me.PriceLabel2.Size = New System.Drawing.Size(60, 20)
        Me.PriceLabel2.TabIndex = 8
        Me.PriceLabel2.Text = "0,00"
        '
        'Label105
        '
        Me.Label105.Location = New System.Drawing.Point(8, 122)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(180, 20)
        Me.Label105.TabIndex = 9
        Me.Label105.Text = "Typisch:"
        '
        'PriceTrackBar3
        '
        Me.PriceTrackBar3.Location = New System.Drawing.Point(196, 122)
        Me.PriceTrackBar3.Name = "PriceTrackBar3"
        Me.PriceTrackBar3.AutoSize = False
        Me.PriceTrackBar3.Size = New System.Drawing.Size(160, 45)
        Me.PriceTrackBar3.TabIndex = 10
        Me.PriceTrackBar3.Maximum = 100000
        Me.PriceTrackBar3.TickFrequency = 1000
        Me.PriceTrackBar3.LargeChange = 100
        '
        'PriceLabel3
        '
        Me.PriceLabel3.Location = New System.Drawing.Point(364, 122)
        Me.PriceLabel3.Name = "PriceLabel3"
        Me.PriceLabel3.Size = New System.Drawing.Size(60, 20)
        Me.PriceLabel3.TabIndex = 11
        Me.PriceLabel3.Text = "0,00"
        '
        'GroupBox5_Alternativ
        '
        Me.GroupBox5_Alternativ.Controls.Add(Me.Label106)
        Me.GroupBox5_Alternativ.Controls.Add(Me.TaxComboBox)
        Me.GroupBox5_Alternativ.Controls.Add(Me.SpecialOptionControl)
        Me.GroupBox5_Alternativ.Location = New System.Drawing.Point(12, 251)
        Me.GroupBox5_Alternativ.Name = "GroupBox5_Alternativ"
        Me.GroupBox5_Alternativ.Size = New System.Drawing.Size(448, 77)
        Me.GroupBox5_Alternativ.TabIndex = 12
        Me.GroupBox5_Alternativ.Text = "GroupBox5_Alternativ"
        '
        'Label106
        '
        Me.Label106.Location = New System.Drawing.Point(8, 20)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(180, 20)
        Me.Label106.TabIndex = 13
        Me.Label106.Text = "Steuer:"
        '
        'TaxComboBox
        '
        Me.TaxComboBox.Location = New System.Drawing.Point(196, 20)
        Me.TaxComboBox.Name = "TaxComboBox"
        Me.TaxComboBox.Size = New System.Drawing.Size(240, 21)
        Me.TaxComboBox.TabIndex = 14
        Me.TaxComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'SpecialOptionControl
        '
        Me.SpecialOptionControl.Location = New System.Drawing.Point(8, 47)
        Me.SpecialOptionControl.Name = "SpecialOptionControl"
        Me.SpecialOptionControl.Size = New System.Drawing.Size(200, 20)
        Me.SpecialOptionControl.TabIndex = 15
        Me.SpecialOptionControl.Text = "SpecialOptionControl"
        Me.SpecialOptionControl.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.OptionCheckBox1)
        Me.GroupBox5.Controls.Add(Me.OptionCheckBox2)
        Me.GroupBox5.Controls.Add(Me.OptionCheckBox3)
        Me.GroupBox5.Controls.Add(Me.OptionCheckBox4)
        Me.GroupBox5.Controls.Add(Me.OptionCheckBox5)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 334)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(428, 102)
        Me.GroupBox5.TabIndex = 16
        Me.GroupBox5.Text = "GroupBox5"
        '
        'OptionCheckBox1
        '
        Me.OptionCheckBox1.Location = New System.Drawing.Point(8, 20)
        Me.OptionCheckBox1.Name = "OptionCheckBox1"
        Me.OptionCheckBox1.Size = New System.Drawing.Size(200, 20)
        Me.OptionCheckBox1.TabIndex = 17
        Me.OptionCheckBox1.Text = "gesperrt"
        Me.OptionCheckBox1.UseVisualStyleBackColor = True
        '
        'OptionCheckBox2
        '
        Me.OptionCheckBox2.Location = New System.Drawing.Point(216, 20)
        Me.OptionCheckBox2.Name = "OptionCheckBox2"
        Me.OptionCheckBox2.Size = New System.Drawing.Size(200, 20)
        Me.OptionCheckBox2.TabIndex = 18
        Me.OptionCheckBox2.Text = "ausgeblendet"
        Me.OptionCheckBox2.UseVisualStyleBackColor = True
        '
        'OptionCheckBox3
        '
        Me.OptionCheckBox3.Location = New System.Drawing.Point(8, 46)
        Me.OptionCheckBox3.Name = "OptionCheckBox3"
        Me.OptionCheckBox3.Size = New System.Drawing.Size(200, 20)
        Me.OptionCheckBox3.TabIndex = 19
        Me.OptionCheckBox3.Text = "Standard"
        Me.OptionCheckBox3.UseVisualStyleBackColor = True
        '
        'OptionCheckBox4
        '
        Me.OptionCheckBox4.Location = New System.Drawing.Point(216, 46)
        Me.OptionCheckBox4.Name = "OptionCheckBox4"
        Me.OptionCheckBox4.Size = New System.Drawing.Size(200, 20)
        Me.OptionCheckBox4.TabIndex = 20
        Me.OptionCheckBox4.Text = "bevorzugt"
        Me.OptionCheckBox4.UseVisualStyleBackColor = True
        '
        'OptionCheckBox5
        '
        Me.OptionCheckBox5.Location = New System.Drawing.Point(8, 72)
        Me.OptionCheckBox5.Name = "OptionCheckBox5"
        Me.OptionCheckBox5.Size = New System.Drawing.Size(200, 20)
        Me.OptionCheckBox5.TabIndex = 21
        Me.OptionCheckBox5.Text = "archiviert"
        Me.OptionCheckBox5.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.OkButton)
        Me.GroupBox6.Controls.Add(Me.CancelButton)
        Me.GroupBox6.Location = New System.Drawing.Point(12, 442)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(208, 55)
        Me.GroupBox6.TabIndex = 22
        Me.GroupBox6.Text = "GroupBox6"
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(8, 20)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(90, 25)
        Me.OkButton.TabIndex = 23
        Me.OkButton.Text = "OK"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'CancelButton
        '
        Me.CancelButton.Location = New System.Drawing.Point(106, 20)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(90, 25)
        Me.CancelButton.TabIndex = 24
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Text = "Abbrechen"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'FPreisBrennstoffDetails
        '
        Me.AcceptButton = Me.OkButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        MyBase.CancelButton = Me.CancelButton
        Me.ClientSize = New System.Drawing.Size(480, 507)
        Me.Controls.Add(Me.GroupBox1_ueberschrift)
        Me.Controls.Add(Me.GroupBox2_nutz)
        Me.Controls.Add(Me.GroupBox5_Alternativ)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FPreisBrennstoffDetails"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Brennstoffpreis Details"
        CType(Me.PriceTrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriceTrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriceTrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox5_Alternativ.ResumeLayout(False)
        Me.GroupBox5_Alternativ.PerformLayout()
        Me.GroupBox2_nutz.ResumeLayout(False)
        Me.GroupBox2_nutz.PerformLayout()
        Me.GroupBox1_ueberschrift.ResumeLayout(False)
        Me.GroupBox1_ueberschrift.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1_ueberschrift As System.Windows.Forms.GroupBox
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2_nutz As System.Windows.Forms.GroupBox
    Friend WithEvents Label207 As System.Windows.Forms.Label
    Friend WithEvents PriceTrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents PriceLabel1 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents PriceTrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents PriceLabel2 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents PriceTrackBar3 As System.Windows.Forms.TrackBar
    Friend WithEvents PriceLabel3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5_Alternativ As System.Windows.Forms.GroupBox
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents TaxComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents SpecialOptionControl As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents OptionCheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button

End Class
