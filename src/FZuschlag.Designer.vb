<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FZuschlag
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
        Me.ButtonPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.CancelBtn = New System.Windows.Forms.Button()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.AmountUnitLabel = New System.Windows.Forms.Label()
        Me.AmountTextBox = New System.Windows.Forms.TextBox()
        Me.AmountLabel = New System.Windows.Forms.Label()
        Me.PercentUnitLabel = New System.Windows.Forms.Label()
        Me.PercentTextBox = New System.Windows.Forms.TextBox()
        Me.PercentLabel = New System.Windows.Forms.Label()
        Me.HintToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ResultLabel = New System.Windows.Forms.Label()
        Me.InfoLabel = New System.Windows.Forms.Label()
        Me.InfoGroupBox = New System.Windows.Forms.GroupBox()
        Me.NoteGroupBox = New System.Windows.Forms.GroupBox()
        Me.NoteLabel = New System.Windows.Forms.Label()
        Me.ButtonPanel.SuspendLayout()
        Me.InfoGroupBox.SuspendLayout()
        Me.NoteGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonPanel
        '
        Me.ButtonPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPanel.ColumnCount = 2
        Me.ButtonPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ButtonPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ButtonPanel.Controls.Add(Me.CancelBtn, 1, 0)
        Me.ButtonPanel.Controls.Add(Me.OkButton, 0, 0)
        Me.ButtonPanel.Location = New System.Drawing.Point(104, 337)
        Me.ButtonPanel.Name = "ButtonPanel"
        Me.ButtonPanel.RowCount = 1
        Me.ButtonPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ButtonPanel.Size = New System.Drawing.Size(204, 30)
        Me.ButtonPanel.TabIndex = 0
        '
        'CancelBtn
        '
        Me.CancelBtn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CancelBtn.BackColor = System.Drawing.SystemColors.Control
        Me.CancelBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelBtn.Location = New System.Drawing.Point(112, 3)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(81, 23)
        Me.CancelBtn.TabIndex = 4
        Me.CancelBtn.Text = "&Abbrechen"
        Me.CancelBtn.UseVisualStyleBackColor = False
        '
        'OkButton
        '
        Me.OkButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OkButton.BackColor = System.Drawing.SystemColors.Control
        Me.OkButton.Location = New System.Drawing.Point(10, 3)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(81, 23)
        Me.OkButton.TabIndex = 3
        Me.OkButton.Text = "&Übernehmen"
        Me.OkButton.UseVisualStyleBackColor = False
        '
        'AmountUnitLabel
        '
        Me.AmountUnitLabel.Location = New System.Drawing.Point(299, 264)
        Me.AmountUnitLabel.Name = "AmountUnitLabel"
        Me.AmountUnitLabel.Size = New System.Drawing.Size(50, 20)
        Me.AmountUnitLabel.TabIndex = 9
        Me.AmountUnitLabel.Text = "%"
        Me.AmountUnitLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AmountTextBox
        '
        Me.AmountTextBox.BackColor = System.Drawing.Color.White
        Me.AmountTextBox.Location = New System.Drawing.Point(243, 265)
        Me.AmountTextBox.MaxLength = 7
        Me.AmountTextBox.Name = "AmountTextBox"
        Me.AmountTextBox.Size = New System.Drawing.Size(50, 20)
        Me.AmountTextBox.TabIndex = 1
        Me.AmountTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'AmountLabel
        '
        Me.AmountLabel.Location = New System.Drawing.Point(65, 264)
        Me.AmountLabel.Name = "AmountLabel"
        Me.AmountLabel.Size = New System.Drawing.Size(172, 20)
        Me.AmountLabel.TabIndex = 7
        Me.AmountLabel.Text = "Durchschnittsumsatz:"
        Me.AmountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PercentUnitLabel
        '
        Me.PercentUnitLabel.Location = New System.Drawing.Point(299, 296)
        Me.PercentUnitLabel.Name = "PercentUnitLabel"
        Me.PercentUnitLabel.Size = New System.Drawing.Size(50, 20)
        Me.PercentUnitLabel.TabIndex = 12
        Me.PercentUnitLabel.Text = "Tage"
        Me.PercentUnitLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PercentTextBox
        '
        Me.PercentTextBox.BackColor = System.Drawing.Color.White
        Me.PercentTextBox.Location = New System.Drawing.Point(243, 297)
        Me.PercentTextBox.MaxLength = 7
        Me.PercentTextBox.Name = "PercentTextBox"
        Me.PercentTextBox.Size = New System.Drawing.Size(50, 20)
        Me.PercentTextBox.TabIndex = 2
        Me.PercentTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PercentLabel
        '
        Me.PercentLabel.Location = New System.Drawing.Point(65, 296)
        Me.PercentLabel.Name = "PercentLabel"
        Me.PercentLabel.Size = New System.Drawing.Size(172, 20)
        Me.PercentLabel.TabIndex = 10
        Me.PercentLabel.Text = "Zahlungsziel:"
        Me.PercentLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HintToolTip
        '
        Me.HintToolTip.AutomaticDelay = 0
        '
        'ResultLabel
        '
        Me.ResultLabel.AutoSize = True
        Me.ResultLabel.Location = New System.Drawing.Point(369, 317)
        Me.ResultLabel.Name = "ResultLabel"
        Me.ResultLabel.Size = New System.Drawing.Size(39, 13)
        Me.ResultLabel.TabIndex = 13
        Me.ResultLabel.Text = "Label4"
        Me.ResultLabel.Visible = False
        '
        'InfoLabel
        '
        Me.InfoLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InfoLabel.Location = New System.Drawing.Point(3, 16)
        Me.InfoLabel.Name = "InfoLabel"
        Me.InfoLabel.Size = New System.Drawing.Size(390, 133)
        Me.InfoLabel.TabIndex = 0
        Me.InfoLabel.Text = "Label5"
        '
        'InfoGroupBox
        '
        Me.InfoGroupBox.Controls.Add(Me.InfoLabel)
        Me.InfoGroupBox.Location = New System.Drawing.Point(12, 12)
        Me.InfoGroupBox.Name = "InfoGroupBox"
        Me.InfoGroupBox.Size = New System.Drawing.Size(396, 152)
        Me.InfoGroupBox.TabIndex = 14
        Me.InfoGroupBox.TabStop = False
        Me.InfoGroupBox.Text = "Information"
        '
        'NoteGroupBox
        '
        Me.NoteGroupBox.Controls.Add(Me.NoteLabel)
        Me.NoteGroupBox.Location = New System.Drawing.Point(12, 170)
        Me.NoteGroupBox.Name = "NoteGroupBox"
        Me.NoteGroupBox.Size = New System.Drawing.Size(396, 73)
        Me.NoteGroupBox.TabIndex = 15
        Me.NoteGroupBox.TabStop = False
        Me.NoteGroupBox.Text = "/"
        '
        'NoteLabel
        '
        Me.NoteLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NoteLabel.Location = New System.Drawing.Point(3, 16)
        Me.NoteLabel.Name = "NoteLabel"
        Me.NoteLabel.Size = New System.Drawing.Size(390, 54)
        Me.NoteLabel.TabIndex = 0
        Me.NoteLabel.Text = "Label7"
        '
        'FZuschlag
        '
        Me.AcceptButton = Me.OkButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.CancelBtn
        Me.ClientSize = New System.Drawing.Size(420, 379)
        Me.Controls.Add(Me.NoteGroupBox)
        Me.Controls.Add(Me.InfoGroupBox)
        Me.Controls.Add(Me.ResultLabel)
        Me.Controls.Add(Me.PercentUnitLabel)
        Me.Controls.Add(Me.PercentTextBox)
        Me.Controls.Add(Me.PercentLabel)
        Me.Controls.Add(Me.AmountUnitLabel)
        Me.Controls.Add(Me.AmountTextBox)
        Me.Controls.Add(Me.AmountLabel)
        Me.Controls.Add(Me.ButtonPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FZuschlag"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Zuschlag"
        Me.ButtonPanel.ResumeLayout(False)
        Me.InfoGroupBox.ResumeLayout(False)
        Me.NoteGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents CancelBtn As System.Windows.Forms.Button
    Friend WithEvents AmountUnitLabel As System.Windows.Forms.Label
    Friend WithEvents AmountTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AmountLabel As System.Windows.Forms.Label
    Friend WithEvents PercentUnitLabel As System.Windows.Forms.Label
    Friend WithEvents PercentTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PercentLabel As System.Windows.Forms.Label
    Friend WithEvents HintToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ResultLabel As System.Windows.Forms.Label
    Friend WithEvents InfoLabel As System.Windows.Forms.Label
    Friend WithEvents InfoGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents NoteGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents NoteLabel As System.Windows.Forms.Label

End Class
