<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OptionsDialog2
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
        Me.GetGroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GetLabel1 = New System.Windows.Forms.Label()
        Me.GetLabel3 = New System.Windows.Forms.Label()
        Me.GetLabel4 = New System.Windows.Forms.Label()
        Me.PvLabel = New System.Windows.Forms.Label()
        Me.GetGroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GetLabel5 = New System.Windows.Forms.Label()
        Me.GetLabel6 = New System.Windows.Forms.Label()
        Me.DayLabel = New System.Windows.Forms.Label()
        Me.GetCheckBox1 = New System.Windows.Forms.CheckBox()
        Me.GetGroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GetLabel10 = New System.Windows.Forms.Label()
        Me.GetLabel11 = New System.Windows.Forms.Label()
        Me.GetLabel12 = New System.Windows.Forms.Label()
        Me.ColumnLabel18 = New System.Windows.Forms.Label()
        Me.GetGroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GetLabel13 = New System.Windows.Forms.Label()
        Me.GetLabel14 = New System.Windows.Forms.Label()
        Me.tb_Monat = New System.Windows.Forms.TextBox()
        Me.GetGroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GetLabel15 = New System.Windows.Forms.Label()
        Me.GetLabel16 = New System.Windows.Forms.Label()
        Me.GetLabel20 = New System.Windows.Forms.Label()
        Me.GetLabel22 = New System.Windows.Forms.Label()
        Me.GetGroupBox6 = New System.Windows.Forms.GroupBox()
        Me.GetLabel24 = New System.Windows.Forms.Label()
        Me.GetLabel25 = New System.Windows.Forms.Label()
        Me.GetLabel38 = New System.Windows.Forms.Label()
        Me.GetButton1 = New System.Windows.Forms.Button()
        Me.GetButton2 = New System.Windows.Forms.Button()
        Me.GetButton3 = New System.Windows.Forms.Button()
        Me.GetOkButton = New System.Windows.Forms.Button()
        Me.GetDismissButton = New System.Windows.Forms.Button()
        Me.GetGroupBox1.SuspendLayout()
        Me.GetGroupBox2.SuspendLayout()
        Me.GetGroupBox3.SuspendLayout()
        Me.GetGroupBox4.SuspendLayout()
        Me.GetGroupBox5.SuspendLayout()
        Me.GetGroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'GetGroupBox1
        '
        Me.GetGroupBox1.Controls.Add(Me.GetLabel1)
        Me.GetGroupBox1.Controls.Add(Me.GetLabel3)
        Me.GetGroupBox1.Controls.Add(Me.GetLabel4)
        Me.GetGroupBox1.Controls.Add(Me.PvLabel)
        Me.GetGroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GetGroupBox1.Name = "GetGroupBox1"
        Me.GetGroupBox1.Size = New System.Drawing.Size(300, 120)
        Me.GetGroupBox1.TabIndex = 0
        Me.GetGroupBox1.TabStop = False
        '
        'GetLabel1
        '
        Me.GetLabel1.Location = New System.Drawing.Point(6, 19)
        Me.GetLabel1.Name = "GetLabel1"
        Me.GetLabel1.Size = New System.Drawing.Size(288, 17)
        Me.GetLabel1.TabIndex = 0
        '
        'GetLabel3
        '
        Me.GetLabel3.Location = New System.Drawing.Point(6, 43)
        Me.GetLabel3.Name = "GetLabel3"
        Me.GetLabel3.Size = New System.Drawing.Size(288, 17)
        Me.GetLabel3.TabIndex = 1
        '
        'GetLabel4
        '
        Me.GetLabel4.Location = New System.Drawing.Point(6, 67)
        Me.GetLabel4.Name = "GetLabel4"
        Me.GetLabel4.Size = New System.Drawing.Size(288, 17)
        Me.GetLabel4.TabIndex = 2
        '
        'PvLabel
        '
        Me.PvLabel.Location = New System.Drawing.Point(6, 91)
        Me.PvLabel.Name = "PvLabel"
        Me.PvLabel.Size = New System.Drawing.Size(288, 17)
        Me.PvLabel.TabIndex = 3
        '
        'GetGroupBox2
        '
        Me.GetGroupBox2.Controls.Add(Me.GetLabel5)
        Me.GetGroupBox2.Controls.Add(Me.GetLabel6)
        Me.GetGroupBox2.Controls.Add(Me.DayLabel)
        Me.GetGroupBox2.Controls.Add(Me.GetCheckBox1)
        Me.GetGroupBox2.Location = New System.Drawing.Point(318, 12)
        Me.GetGroupBox2.Name = "GetGroupBox2"
        Me.GetGroupBox2.Size = New System.Drawing.Size(300, 120)
        Me.GetGroupBox2.TabIndex = 1
        Me.GetGroupBox2.TabStop = False
        '
        'GetLabel5
        '
        Me.GetLabel5.Location = New System.Drawing.Point(6, 19)
        Me.GetLabel5.Name = "GetLabel5"
        Me.GetLabel5.Size = New System.Drawing.Size(288, 17)
        Me.GetLabel5.TabIndex = 0
        '
        'GetLabel6
        '
        Me.GetLabel6.Location = New System.Drawing.Point(6, 43)
        Me.GetLabel6.Name = "GetLabel6"
        Me.GetLabel6.Size = New System.Drawing.Size(288, 17)
        Me.GetLabel6.TabIndex = 1
        '
        'DayLabel
        '
        Me.DayLabel.Location = New System.Drawing.Point(6, 67)
        Me.DayLabel.Name = "DayLabel"
        Me.DayLabel.Size = New System.Drawing.Size(288, 17)
        Me.DayLabel.TabIndex = 2
        '
        'GetCheckBox1
        '
        Me.GetCheckBox1.Location = New System.Drawing.Point(6, 91)
        Me.GetCheckBox1.Name = "GetCheckBox1"
        Me.GetCheckBox1.Size = New System.Drawing.Size(288, 17)
        Me.GetCheckBox1.TabIndex = 3
        Me.GetCheckBox1.UseVisualStyleBackColor = True
        '
        'GetGroupBox3
        '
        Me.GetGroupBox3.Controls.Add(Me.GetLabel10)
        Me.GetGroupBox3.Controls.Add(Me.GetLabel11)
        Me.GetGroupBox3.Controls.Add(Me.GetLabel12)
        Me.GetGroupBox3.Controls.Add(Me.ColumnLabel18)
        Me.GetGroupBox3.Location = New System.Drawing.Point(12, 138)
        Me.GetGroupBox3.Name = "GetGroupBox3"
        Me.GetGroupBox3.Size = New System.Drawing.Size(300, 120)
        Me.GetGroupBox3.TabIndex = 2
        Me.GetGroupBox3.TabStop = False
        '
        'GetLabel10
        '
        Me.GetLabel10.Location = New System.Drawing.Point(6, 19)
        Me.GetLabel10.Name = "GetLabel10"
        Me.GetLabel10.Size = New System.Drawing.Size(288, 17)
        Me.GetLabel10.TabIndex = 0
        '
        'GetLabel11
        '
        Me.GetLabel11.Location = New System.Drawing.Point(6, 43)
        Me.GetLabel11.Name = "GetLabel11"
        Me.GetLabel11.Size = New System.Drawing.Size(288, 17)
        Me.GetLabel11.TabIndex = 1
        '
        'GetLabel12
        '
        Me.GetLabel12.Location = New System.Drawing.Point(6, 67)
        Me.GetLabel12.Name = "GetLabel12"
        Me.GetLabel12.Size = New System.Drawing.Size(288, 17)
        Me.GetLabel12.TabIndex = 2
        '
        'ColumnLabel18
        '
        Me.ColumnLabel18.Location = New System.Drawing.Point(6, 91)
        Me.ColumnLabel18.Name = "ColumnLabel18"
        Me.ColumnLabel18.Size = New System.Drawing.Size(288, 17)
        Me.ColumnLabel18.TabIndex = 3
        '
        'GetGroupBox4
        '
        Me.GetGroupBox4.Controls.Add(Me.GetLabel13)
        Me.GetGroupBox4.Controls.Add(Me.GetLabel14)
        Me.GetGroupBox4.Controls.Add(Me.tb_Monat)
        Me.GetGroupBox4.Location = New System.Drawing.Point(318, 138)
        Me.GetGroupBox4.Name = "GetGroupBox4"
        Me.GetGroupBox4.Size = New System.Drawing.Size(300, 120)
        Me.GetGroupBox4.TabIndex = 3
        Me.GetGroupBox4.TabStop = False
        '
        'GetLabel13
        '
        Me.GetLabel13.Location = New System.Drawing.Point(6, 19)
        Me.GetLabel13.Name = "GetLabel13"
        Me.GetLabel13.Size = New System.Drawing.Size(288, 17)
        Me.GetLabel13.TabIndex = 0
        '
        'GetLabel14
        '
        Me.GetLabel14.Location = New System.Drawing.Point(6, 43)
        Me.GetLabel14.Name = "GetLabel14"
        Me.GetLabel14.Size = New System.Drawing.Size(288, 17)
        Me.GetLabel14.TabIndex = 1
        '
        'tb_Monat
        '
        Me.tb_Monat.Location = New System.Drawing.Point(6, 67)
        Me.tb_Monat.Name = "tb_Monat"
        Me.tb_Monat.Size = New System.Drawing.Size(150, 20)
        Me.tb_Monat.TabIndex = 2
        '
        'GetGroupBox5
        '
        Me.GetGroupBox5.Controls.Add(Me.GetLabel15)
        Me.GetGroupBox5.Controls.Add(Me.GetLabel16)
        Me.GetGroupBox5.Controls.Add(Me.GetLabel20)
        Me.GetGroupBox5.Controls.Add(Me.GetLabel22)
        Me.GetGroupBox5.Location = New System.Drawing.Point(12, 264)
        Me.GetGroupBox5.Name = "GetGroupBox5"
        Me.GetGroupBox5.Size = New System.Drawing.Size(300, 120)
        Me.GetGroupBox5.TabIndex = 4
        Me.GetGroupBox5.TabStop = False
        '
        'GetLabel15
        '
        Me.GetLabel15.Location = New System.Drawing.Point(6, 19)
        Me.GetLabel15.Name = "GetLabel15"
        Me.GetLabel15.Size = New System.Drawing.Size(288, 17)
        Me.GetLabel15.TabIndex = 0
        '
        'GetLabel16
        '
        Me.GetLabel16.Location = New System.Drawing.Point(6, 43)
        Me.GetLabel16.Name = "GetLabel16"
        Me.GetLabel16.Size = New System.Drawing.Size(288, 17)
        Me.GetLabel16.TabIndex = 1
        '
        'GetLabel20
        '
        Me.GetLabel20.Location = New System.Drawing.Point(6, 67)
        Me.GetLabel20.Name = "GetLabel20"
        Me.GetLabel20.Size = New System.Drawing.Size(288, 17)
        Me.GetLabel20.TabIndex = 2
        '
        'GetLabel22
        '
        Me.GetLabel22.Location = New System.Drawing.Point(6, 91)
        Me.GetLabel22.Name = "GetLabel22"
        Me.GetLabel22.Size = New System.Drawing.Size(288, 17)
        Me.GetLabel22.TabIndex = 3
        '
        'GetGroupBox6
        '
        Me.GetGroupBox6.Controls.Add(Me.GetLabel24)
        Me.GetGroupBox6.Controls.Add(Me.GetLabel25)
        Me.GetGroupBox6.Controls.Add(Me.GetLabel38)
        Me.GetGroupBox6.Location = New System.Drawing.Point(318, 264)
        Me.GetGroupBox6.Name = "GetGroupBox6"
        Me.GetGroupBox6.Size = New System.Drawing.Size(300, 120)
        Me.GetGroupBox6.TabIndex = 5
        Me.GetGroupBox6.TabStop = False
        '
        'GetLabel24
        '
        Me.GetLabel24.Location = New System.Drawing.Point(6, 19)
        Me.GetLabel24.Name = "GetLabel24"
        Me.GetLabel24.Size = New System.Drawing.Size(288, 17)
        Me.GetLabel24.TabIndex = 0
        '
        'GetLabel25
        '
        Me.GetLabel25.Location = New System.Drawing.Point(6, 43)
        Me.GetLabel25.Name = "GetLabel25"
        Me.GetLabel25.Size = New System.Drawing.Size(288, 17)
        Me.GetLabel25.TabIndex = 1
        '
        'GetLabel38
        '
        Me.GetLabel38.Location = New System.Drawing.Point(6, 67)
        Me.GetLabel38.Name = "GetLabel38"
        Me.GetLabel38.Size = New System.Drawing.Size(288, 17)
        Me.GetLabel38.TabIndex = 2
        '
        'GetButton1
        '
        Me.GetButton1.Location = New System.Drawing.Point(12, 396)
        Me.GetButton1.Name = "GetButton1"
        Me.GetButton1.Size = New System.Drawing.Size(90, 23)
        Me.GetButton1.TabIndex = 6
        Me.GetButton1.UseVisualStyleBackColor = True
        '
        'GetButton2
        '
        Me.GetButton2.Location = New System.Drawing.Point(134, 396)
        Me.GetButton2.Name = "GetButton2"
        Me.GetButton2.Size = New System.Drawing.Size(90, 23)
        Me.GetButton2.TabIndex = 7
        Me.GetButton2.UseVisualStyleBackColor = True
        '
        'GetButton3
        '
        Me.GetButton3.Location = New System.Drawing.Point(256, 396)
        Me.GetButton3.Name = "GetButton3"
        Me.GetButton3.Size = New System.Drawing.Size(90, 23)
        Me.GetButton3.TabIndex = 8
        Me.GetButton3.UseVisualStyleBackColor = True
        '
        'GetOkButton
        '
        Me.GetOkButton.Location = New System.Drawing.Point(378, 396)
        Me.GetOkButton.Name = "GetOkButton"
        Me.GetOkButton.Size = New System.Drawing.Size(90, 23)
        Me.GetOkButton.TabIndex = 9
        Me.GetOkButton.UseVisualStyleBackColor = True
        Me.GetOkButton.DialogResult = System.Windows.Forms.DialogResult.OK
        '
        'GetDismissButton
        '
        Me.GetDismissButton.Location = New System.Drawing.Point(500, 396)
        Me.GetDismissButton.Name = "GetDismissButton"
        Me.GetDismissButton.Size = New System.Drawing.Size(90, 23)
        Me.GetDismissButton.TabIndex = 10
        Me.GetDismissButton.UseVisualStyleBackColor = True
        Me.GetDismissButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'OptionsDialog2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(624, 431)
        Me.Controls.Add(Me.GetGroupBox1)
        Me.Controls.Add(Me.GetGroupBox2)
        Me.Controls.Add(Me.GetGroupBox3)
        Me.Controls.Add(Me.GetGroupBox4)
        Me.Controls.Add(Me.GetGroupBox5)
        Me.Controls.Add(Me.GetGroupBox6)
        Me.Controls.Add(Me.GetButton1)
        Me.Controls.Add(Me.GetButton2)
        Me.Controls.Add(Me.GetButton3)
        Me.Controls.Add(Me.GetOkButton)
        Me.Controls.Add(Me.GetDismissButton)
        Me.AcceptButton = Me.GetOkButton
        Me.CancelButton = Me.GetDismissButton
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Name = "OptionsDialog2"
        Me.GetGroupBox6.ResumeLayout(False)
        Me.GetGroupBox5.ResumeLayout(False)
        Me.GetGroupBox4.ResumeLayout(False)
        Me.GetGroupBox3.ResumeLayout(False)
        Me.GetGroupBox2.ResumeLayout(False)
        Me.GetGroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GetGroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GetLabel1 As System.Windows.Forms.Label
    Friend WithEvents GetLabel3 As System.Windows.Forms.Label
    Friend WithEvents GetLabel4 As System.Windows.Forms.Label
    Friend WithEvents PvLabel As System.Windows.Forms.Label
    Friend WithEvents GetGroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GetLabel5 As System.Windows.Forms.Label
    Friend WithEvents GetLabel6 As System.Windows.Forms.Label
    Friend WithEvents DayLabel As System.Windows.Forms.Label
    Friend WithEvents GetCheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GetGroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GetLabel10 As System.Windows.Forms.Label
    Friend WithEvents GetLabel11 As System.Windows.Forms.Label
    Friend WithEvents GetLabel12 As System.Windows.Forms.Label
    Friend WithEvents ColumnLabel18 As System.Windows.Forms.Label
    Friend WithEvents GetGroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GetLabel13 As System.Windows.Forms.Label
    Friend WithEvents GetLabel14 As System.Windows.Forms.Label
    Friend WithEvents tb_Monat As System.Windows.Forms.TextBox
    Friend WithEvents GetGroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GetLabel15 As System.Windows.Forms.Label
    Friend WithEvents GetLabel16 As System.Windows.Forms.Label
    Friend WithEvents GetLabel20 As System.Windows.Forms.Label
    Friend WithEvents GetLabel22 As System.Windows.Forms.Label
    Friend WithEvents GetGroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GetLabel24 As System.Windows.Forms.Label
    Friend WithEvents GetLabel25 As System.Windows.Forms.Label
    Friend WithEvents GetLabel38 As System.Windows.Forms.Label
    Friend WithEvents GetButton1 As System.Windows.Forms.Button
    Friend WithEvents GetButton2 As System.Windows.Forms.Button
    Friend WithEvents GetButton3 As System.Windows.Forms.Button
    Friend WithEvents GetOkButton As System.Windows.Forms.Button
    Friend WithEvents GetDismissButton As System.Windows.Forms.Button
End Class
