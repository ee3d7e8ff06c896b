<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FProjektwerte_Remote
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
        Me.RemoteNameLabel = New System.Windows.Forms.Label()
        Me.RemoteCodeLabel = New System.Windows.Forms.Label()
        Me.GB_1 = New System.Windows.Forms.GroupBox()
        Me.StoredTotalTextBox = New System.Windows.Forms.TextBox()
        Me.StoredTotalUnitLabel = New System.Windows.Forms.Label()
        Me.RemoteTotalTextBox = New System.Windows.Forms.TextBox()
        Me.RemoteTotalUnitLabel = New System.Windows.Forms.Label()
        Me.TakeTotalButton = New System.Windows.Forms.Button()
        Me.GB_2 = New System.Windows.Forms.GroupBox()
        Me.StoredDiscountTextBox = New System.Windows.Forms.TextBox()
        Me.StoredDiscountUnitLabel = New System.Windows.Forms.Label()
        Me.RemoteDiscountTextBox = New System.Windows.Forms.TextBox()
        Me.RemoteDiscountUnitLabel = New System.Windows.Forms.Label()
        Me.TakeDiscountButton = New System.Windows.Forms.Button()
        Me.GB_3 = New System.Windows.Forms.GroupBox()
        Me.GB_4 = New System.Windows.Forms.GroupBox()
        Me.GB_5 = New System.Windows.Forms.GroupBox()
        Me.GB_6 = New System.Windows.Forms.GroupBox()
        Me.GB_7 = New System.Windows.Forms.GroupBox()
        Me.GB_8 = New System.Windows.Forms.GroupBox()
        Me.GB_9 = New System.Windows.Forms.GroupBox()
        Me.GB_10 = New System.Windows.Forms.GroupBox()
        Me.GB_11 = New System.Windows.Forms.GroupBox()
        Me.UseBackupLoadCheckBox = New System.Windows.Forms.CheckBox()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.GB_1.SuspendLayout()
        Me.GB_2.SuspendLayout()
        Me.GB_3.SuspendLayout()
        Me.GB_4.SuspendLayout()
        Me.GB_5.SuspendLayout()
        Me.GB_6.SuspendLayout()
        Me.GB_7.SuspendLayout()
        Me.GB_8.SuspendLayout()
        Me.GB_9.SuspendLayout()
        Me.GB_10.SuspendLayout()
        Me.GB_11.SuspendLayout()
        Me.SuspendLayout()
        '
        'RemoteNameLabel
        '
        Me.RemoteNameLabel.Location = New System.Drawing.Point(12, 12)
        Me.RemoteNameLabel.Name = "RemoteNameLabel"
        Me.RemoteNameLabel.Size = New System.Drawing.Size(480, 20)
        Me.RemoteNameLabel.TabIndex = 0
        Me.RemoteNameLabel.Text = "__ne4ab3a57a31e8dc98528508f"
        '
        'RemoteCodeLabel
        '
        Me.RemoteCodeLabel.Location = New System.Drawing.Point(12, 38)
        Me.RemoteCodeLabel.Name = "RemoteCodeLabel"
        Me.RemoteCodeLabel.Size = New System.Drawing.Size(480, 20)
        Me.RemoteCodeLabel.TabIndex = 1
        Me.RemoteCodeLabel.Text = "__n4f19aca9c3f1ab4f58bfb919"
        '
        'GB_1
        '
        Me.GB_1.Controls.Add(Me.StoredTotalTextBox)
        Me.GB_1.Controls.Add(Me.StoredTotalUnitLabel)
        Me.GB_1.Controls.Add(Me.RemoteTotalTextBox)
        Me.GB_1.Controls.Add(Me.RemoteTotalUnitLabel)
        Me.GB_1.Controls.Add(Me.TakeTotalButton)
        Me.GB_1.Location = New System.Drawing.Point(12, 64)
        Me.GB_1.Name = "GB_1"
        Me.GB_1.Size = New System.Drawing.Size(444, 81)
        Me.GB_1.TabIndex = 2
        Me.GB_1.Text = "GB_1"
        '
        'StoredTotalTextBox
        '
        Me.StoredTotalTextBox.Location = New System.Drawing.Point(8, 20)
        Me.StoredTotalTextBox.Name = "StoredTotalTextBox"
        Me.StoredTotalTextBox.Size = New System.Drawing.Size(120, 20)
        Me.StoredTotalTextBox.TabIndex = 3
        '
        'StoredTotalUnitLabel
        '
        Me.StoredTotalUnitLabel.Location = New System.Drawing.Point(136, 20)
        Me.StoredTotalUnitLabel.Name = "StoredTotalUnitLabel"
        Me.StoredTotalUnitLabel.Size = New System.Drawing.Size(80, 20)
        Me.StoredTotalUnitLabel.TabIndex = 4
        Me.StoredTotalUnitLabel.Text = "__n05b1ec368be786dbf5383ef3"
        '
        'RemoteTotalTextBox
        '
        Me.RemoteTotalTextBox.Location = New System.Drawing.Point(224, 20)
        Me.RemoteTotalTextBox.Name = "RemoteTotalTextBox"
        Me.RemoteTotalTextBox.Size = New System.Drawing.Size(120, 20)
        Me.RemoteTotalTextBox.TabIndex = 5
        Me.RemoteTotalTextBox.ReadOnly = True
        '
        'RemoteTotalUnitLabel
        '
        Me.RemoteTotalUnitLabel.Location = New System.Drawing.Point(352, 20)
        Me.RemoteTotalUnitLabel.Name = "RemoteTotalUnitLabel"
        Me.RemoteTotalUnitLabel.Size = New System.Drawing.Size(80, 20)
        Me.RemoteTotalUnitLabel.TabIndex = 6
        Me.RemoteTotalUnitLabel.Text = "__n939a50fc54abf70233627006"
        '
        'TakeTotalButton
        '
        Me.TakeTotalButton.Location = New System.Drawing.Point(8, 46)
        Me.TakeTotalButton.Name = "TakeTotalButton"
        Me.TakeTotalButton.Size = New System.Drawing.Size(90, 25)
        Me.TakeTotalButton.TabIndex = 7
        Me.TakeTotalButton.Text = "Übernehmen"
        Me.TakeTotalButton.UseVisualStyleBackColor = True
        '
        'GB_2
        '
        Me.GB_2.Controls.Add(Me.StoredDiscountTextBox)
        Me.GB_2.Controls.Add(Me.StoredDiscountUnitLabel)
        Me.GB_2.Controls.Add(Me.RemoteDiscountTextBox)
        Me.GB_2.Controls.Add(Me.RemoteDiscountUnitLabel)
        Me.GB_2.Controls.Add(Me.TakeDiscountButton)
        Me.GB_2.Location = New System.Drawing.Point(12, 151)
        Me.GB_2.Name = "GB_2"
        Me.GB_2.Size = New System.Drawing.Size(444, 81)
        Me.GB_2.TabIndex = 8
        Me.GB_2.Text = "GB_2"
        '
        'StoredDiscountTextBox
        '
        Me.StoredDiscountTextBox.Location = New System.Drawing.Point(8, 20)
        Me.StoredDiscountTextBox.Name = "StoredDiscountTextBox"
        Me.StoredDiscountTextBox.Size = New System.Drawing.Size(120, 20)
        Me.StoredDiscountTextBox.TabIndex = 9
        '
        'StoredDiscountUnitLabel
        '
        Me.StoredDiscountUnitLabel.Location = New System.Drawing.Point(136, 20)
        Me.StoredDiscountUnitLabel.Name = "StoredDiscountUnitLabel"
        Me.StoredDiscountUnitLabel.Size = New System.Drawing.Size(80, 20)
        Me.StoredDiscountUnitLabel.TabIndex = 10
        Me.StoredDiscountUnitLabel.Text = "__n82c72b8b4defeb3f1f9aa3ec"
        '
        'RemoteDiscountTextBox
        '
        Me.RemoteDiscountTextBox.Location = New System.Drawing.Point(224, 20)
        Me.RemoteDiscountTextBox.Name = "RemoteDiscountTextBox"
        Me.RemoteDiscountTextBox.Size = New System.Drawing.Size(120, 20)
        Me.RemoteDiscountTextBox.TabIndex = 11
        Me.RemoteDiscountTextBox.ReadOnly = True
        '
        'RemoteDiscountUnitLabel
        '
        Me.RemoteDiscountUnitLabel.Location = New System.Drawing.Point(352, 20)
        Me.RemoteDiscountUnitLabel.Name = "RemoteDiscountUnitLabel"
        Me.RemoteDiscountUnitLabel.Size = New System.Drawing.Size(80, 20)
        Me.RemoteDiscountUnitLabel.TabIndex = 12
        Me.RemoteDiscountUnitLabel.Text = "__n9f4d719caa6bdf028fb02ba0"
        '
        'TakeDiscountButton
        '
        Me.TakeDiscountButton.Location = New System.Drawing.Point(8, 46)
        Me.TakeDiscountButton.Name = "TakeDiscountButton"
        Me.TakeDiscountButton.Size = New System.Drawing.Size(90, 25)
        Me.TakeDiscountButton.TabIndex = 13
        Me.TakeDiscountButton.Text = "Übernehmen"
        Me.TakeDiscountButton.UseVisualStyleBackColor = True
        '
        'GB_3
        '
        Me.GB_3.Location = New System.Drawing.Point(12, 238)
        Me.GB_3.Name = "GB_3"
        Me.GB_3.Size = New System.Drawing.Size(150, 60)
        Me.GB_3.TabIndex = 14
        Me.GB_3.Text = "GB_3"
        '
        'GB_4
        '
        Me.GB_4.Location = New System.Drawing.Point(170, 238)
        Me.GB_4.Name = "GB_4"
        Me.GB_4.Size = New System.Drawing.Size(150, 60)
        Me.GB_4.TabIndex = 15
        Me.GB_4.Text = "GB_4"
        '
        'GB_5
        '
        Me.GB_5.Location = New System.Drawing.Point(328, 238)
        Me.GB_5.Name = "GB_5"
        Me.GB_5.Size = New System.Drawing.Size(150, 60)
        Me.GB_5.TabIndex = 16
        Me.GB_5.Text = "GB_5"
        '
        'GB_6
        '
        Me.GB_6.Location = New System.Drawing.Point(12, 304)
        Me.GB_6.Name = "GB_6"
        Me.GB_6.Size = New System.Drawing.Size(150, 60)
        Me.GB_6.TabIndex = 17
        Me.GB_6.Text = "GB_6"
        '
        'GB_7
        '
        Me.GB_7.Location = New System.Drawing.Point(170, 304)
        Me.GB_7.Name = "GB_7"
        Me.GB_7.Size = New System.Drawing.Size(150, 60)
        Me.GB_7.TabIndex = 18
        Me.GB_7.Text = "GB_7"
        '
        'GB_8
        '
        Me.GB_8.Location = New System.Drawing.Point(328, 304)
        Me.GB_8.Name = "GB_8"
        Me.GB_8.Size = New System.Drawing.Size(150, 60)
        Me.GB_8.TabIndex = 19
        Me.GB_8.Text = "GB_8"
        '
        'GB_9
        '
        Me.GB_9.Location = New System.Drawing.Point(12, 370)
        Me.GB_9.Name = "GB_9"
        Me.GB_9.Size = New System.Drawing.Size(150, 60)
        Me.GB_9.TabIndex = 20
        Me.GB_9.Text = "GB_9"
        '
        'GB_10
        '
        Me.GB_10.Location = New System.Drawing.Point(170, 370)
        Me.GB_10.Name = "GB_10"
        Me.GB_10.Size = New System.Drawing.Size(150, 60)
        Me.GB_10.TabIndex = 21
        Me.GB_10.Text = "GB_10"
        '
        'GB_11
        '
        Me.GB_11.Location = New System.Drawing.Point(328, 370)
        Me.GB_11.Name = "GB_11"
        Me.GB_11.Size = New System.Drawing.Size(150, 60)
        Me.GB_11.TabIndex = 22
        Me.GB_11.Text = "GB_11"
        '
        'UseBackupLoadCheckBox
        '
        Me.UseBackupLoadCheckBox.Location = New System.Drawing.Point(12, 436)
        Me.UseBackupLoadCheckBox.Name = "UseBackupLoadCheckBox"
        Me.UseBackupLoadCheckBox.Size = New System.Drawing.Size(200, 20)
        Me.UseBackupLoadCheckBox.TabIndex = 23
        Me.UseBackupLoadCheckBox.Text = "__n4159c77b67080f344485ff03"
        Me.UseBackupLoadCheckBox.UseVisualStyleBackColor = True
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(220, 436)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(90, 25)
        Me.OkButton.TabIndex = 24
        Me.OkButton.Text = "OK"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'CancelButton
        '
        Me.CancelButton.Location = New System.Drawing.Point(318, 436)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(90, 25)
        Me.CancelButton.TabIndex = 25
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Text = "Abbrechen"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'FProjektwerte_Remote
        '
        Me.AcceptButton = Me.OkButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        MyBase.CancelButton = Me.CancelButton
        Me.ClientSize = New System.Drawing.Size(520, 471)
        Me.Controls.Add(Me.RemoteNameLabel)
        Me.Controls.Add(Me.RemoteCodeLabel)
        Me.Controls.Add(Me.GB_1)
        Me.Controls.Add(Me.GB_2)
        Me.Controls.Add(Me.GB_3)
        Me.Controls.Add(Me.GB_4)
        Me.Controls.Add(Me.GB_5)
        Me.Controls.Add(Me.GB_6)
        Me.Controls.Add(Me.GB_7)
        Me.Controls.Add(Me.GB_8)
        Me.Controls.Add(Me.GB_9)
        Me.Controls.Add(Me.GB_10)
        Me.Controls.Add(Me.GB_11)
        Me.Controls.Add(Me.UseBackupLoadCheckBox)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.CancelButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FProjektwerte_Remote"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Projektwerte"
        Me.GB_11.ResumeLayout(False)
        Me.GB_11.PerformLayout()
        Me.GB_10.ResumeLayout(False)
        Me.GB_10.PerformLayout()
        Me.GB_9.ResumeLayout(False)
        Me.GB_9.PerformLayout()
        Me.GB_8.ResumeLayout(False)
        Me.GB_8.PerformLayout()
        Me.GB_7.ResumeLayout(False)
        Me.GB_7.PerformLayout()
        Me.GB_6.ResumeLayout(False)
        Me.GB_6.PerformLayout()
        Me.GB_5.ResumeLayout(False)
        Me.GB_5.PerformLayout()
        Me.GB_4.ResumeLayout(False)
        Me.GB_4.PerformLayout()
        Me.GB_3.ResumeLayout(False)
        Me.GB_3.PerformLayout()
        Me.GB_2.ResumeLayout(False)
        Me.GB_2.PerformLayout()
        Me.GB_1.ResumeLayout(False)
        Me.GB_1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RemoteNameLabel As System.Windows.Forms.Label
    Friend WithEvents RemoteCodeLabel As System.Windows.Forms.Label
    Friend WithEvents GB_1 As System.Windows.Forms.GroupBox
    Friend WithEvents StoredTotalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents StoredTotalUnitLabel As System.Windows.Forms.Label
    Friend WithEvents RemoteTotalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RemoteTotalUnitLabel As System.Windows.Forms.Label
    Friend WithEvents TakeTotalButton As System.Windows.Forms.Button
    Friend WithEvents GB_2 As System.Windows.Forms.GroupBox
    Friend WithEvents StoredDiscountTextBox As System.Windows.Forms.TextBox
    Friend WithEvents StoredDiscountUnitLabel As System.Windows.Forms.Label
    Friend WithEvents RemoteDiscountTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RemoteDiscountUnitLabel As System.Windows.Forms.Label
    Friend WithEvents TakeDiscountButton As System.Windows.Forms.Button
    Friend WithEvents GB_3 As System.Windows.Forms.GroupBox
    Friend WithEvents GB_4 As System.Windows.Forms.GroupBox
    Friend WithEvents GB_5 As System.Windows.Forms.GroupBox
    Friend WithEvents GB_6 As System.Windows.Forms.GroupBox
    Friend WithEvents GB_7 As System.Windows.Forms.GroupBox
    Friend WithEvents GB_8 As System.Windows.Forms.GroupBox
    Friend WithEvents GB_9 As System.Windows.Forms.GroupBox
    Friend WithEvents GB_10 As System.Windows.Forms.GroupBox
    Friend WithEvents GB_11 As System.Windows.Forms.GroupBox
    Friend WithEvents UseBackupLoadCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button

End Class
