<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FHeizwaerme_Details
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
        Me.PeakGroup = New System.Windows.Forms.GroupBox()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.BaseLoadGroup = New System.Windows.Forms.GroupBox()
        Me.TrackBar4 = New System.Windows.Forms.TrackBar()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ShareGroup = New System.Windows.Forms.GroupBox()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TrackBar2 = New System.Windows.Forms.TrackBar()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TrackBar3 = New System.Windows.Forms.TrackBar()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TrackBar5 = New System.Windows.Forms.TrackBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.CancelBtn = New System.Windows.Forms.Button()
        Me.PeakGroup.SuspendLayout()
        Me.BaseLoadGroup.SuspendLayout()
        Me.ShareGroup.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PeakGroup
        '
        Me.PeakGroup.Controls.Add(Me.RadioButton5)
        Me.PeakGroup.Controls.Add(Me.RadioButton6)
        Me.PeakGroup.Controls.Add(Me.TextBox5)
        Me.PeakGroup.Location = New System.Drawing.Point(12, 12)
        Me.PeakGroup.Name = "PeakGroup"
        Me.PeakGroup.Size = New System.Drawing.Size(420, 72)
        Me.PeakGroup.TabIndex = 0
        Me.PeakGroup.TabStop = False
        Me.PeakGroup.Text = "Spitzenlast"
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(6, 19)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(110, 17)
        Me.RadioButton5.TabIndex = 0
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "Spitzenlast in kW"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(6, 44)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(110, 17)
        Me.RadioButton6.TabIndex = 1
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "keine Angabe"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(160, 18)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(80, 20)
        Me.TextBox5.TabIndex = 2
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BaseLoadGroup
        '
        Me.BaseLoadGroup.Controls.Add(Me.TrackBar4)
        Me.BaseLoadGroup.Controls.Add(Me.Label14)
        Me.BaseLoadGroup.Controls.Add(Me.Label15)
        Me.BaseLoadGroup.Location = New System.Drawing.Point(12, 90)
        Me.BaseLoadGroup.Name = "BaseLoadGroup"
        Me.BaseLoadGroup.Size = New System.Drawing.Size(420, 72)
        Me.BaseLoadGroup.TabIndex = 1
        Me.BaseLoadGroup.TabStop = False
        Me.BaseLoadGroup.Text = "Grundlast"
        '
        'TrackBar4
        '
        Me.TrackBar4.AutoSize = False
        Me.TrackBar4.Location = New System.Drawing.Point(6, 19)
        Me.TrackBar4.Maximum = 100
        Me.TrackBar4.Name = "TrackBar4"
        Me.TrackBar4.Size = New System.Drawing.Size(300, 27)
        Me.TrackBar4.TabIndex = 0
        Me.TrackBar4.TickFrequency = 10
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(312, 25)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(39, 13)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = ""
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(312, 48)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(39, 13)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = ""
        '
        'ShareGroup
        '
        Me.ShareGroup.Controls.Add(Me.TrackBar1)
        Me.ShareGroup.Controls.Add(Me.Label7)
        Me.ShareGroup.Controls.Add(Me.TrackBar2)
        Me.ShareGroup.Controls.Add(Me.Label8)
        Me.ShareGroup.Controls.Add(Me.TrackBar3)
        Me.ShareGroup.Controls.Add(Me.Label9)
        Me.ShareGroup.Controls.Add(Me.TrackBar5)
        Me.ShareGroup.Controls.Add(Me.Label1)
        Me.ShareGroup.Location = New System.Drawing.Point(12, 168)
        Me.ShareGroup.Name = "ShareGroup"
        Me.ShareGroup.Size = New System.Drawing.Size(420, 140)
        Me.ShareGroup.TabIndex = 2
        Me.ShareGroup.TabStop = False
        Me.ShareGroup.Text = "Anteile"
        '
        'TrackBar1
        '
        Me.TrackBar1.AutoSize = False
        Me.TrackBar1.Location = New System.Drawing.Point(6, 19)
        Me.TrackBar1.Maximum = 100
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(300, 27)
        Me.TrackBar1.TabIndex = 0
        Me.TrackBar1.TickFrequency = 10
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(312, 25)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = ""
        '
        'TrackBar2
        '
        Me.TrackBar2.AutoSize = False
        Me.TrackBar2.Location = New System.Drawing.Point(6, 48)
        Me.TrackBar2.Maximum = 100
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Size = New System.Drawing.Size(300, 27)
        Me.TrackBar2.TabIndex = 2
        Me.TrackBar2.TickFrequency = 10
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(312, 54)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 13)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = ""
        '
        'TrackBar3
        '
        Me.TrackBar3.AutoSize = False
        Me.TrackBar3.Location = New System.Drawing.Point(6, 77)
        Me.TrackBar3.Maximum = 100
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.Size = New System.Drawing.Size(300, 27)
        Me.TrackBar3.TabIndex = 4
        Me.TrackBar3.TickFrequency = 10
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(312, 83)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(39, 13)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = ""
        '
        'TrackBar5
        '
        Me.TrackBar5.AutoSize = False
        Me.TrackBar5.Location = New System.Drawing.Point(6, 106)
        Me.TrackBar5.Maximum = 100
        Me.TrackBar5.Name = "TrackBar5"
        Me.TrackBar5.Size = New System.Drawing.Size(300, 27)
        Me.TrackBar5.TabIndex = 6
        Me.TrackBar5.TickFrequency = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(312, 112)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = ""
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(258, 318)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(81, 23)
        Me.OkButton.TabIndex = 3
        Me.OkButton.Text = "OK"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'CancelBtn
        '
        Me.CancelBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelBtn.Location = New System.Drawing.Point(351, 318)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(81, 23)
        Me.CancelBtn.TabIndex = 4
        Me.CancelBtn.Text = "Abbrechen"
        Me.CancelBtn.UseVisualStyleBackColor = True
        '
        'FHeizwaerme_Details
        '
        Me.AcceptButton = Me.OkButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancelBtn
        Me.ClientSize = New System.Drawing.Size(444, 353)
        Me.Controls.Add(Me.PeakGroup)
        Me.Controls.Add(Me.BaseLoadGroup)
        Me.Controls.Add(Me.ShareGroup)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.CancelBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FHeizwaerme_Details"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Heizwärme Details"
        Me.PeakGroup.ResumeLayout(False)
        Me.PeakGroup.PerformLayout()
        Me.BaseLoadGroup.ResumeLayout(False)
        Me.BaseLoadGroup.PerformLayout()
        Me.ShareGroup.ResumeLayout(False)
        Me.ShareGroup.PerformLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PeakGroup As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents BaseLoadGroup As System.Windows.Forms.GroupBox
    Friend WithEvents TrackBar4 As System.Windows.Forms.TrackBar
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ShareGroup As System.Windows.Forms.GroupBox
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TrackBar3 As System.Windows.Forms.TrackBar
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TrackBar5 As System.Windows.Forms.TrackBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents CancelBtn As System.Windows.Forms.Button
End Class
