<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FWaermeeinspeisungPreis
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
        Me.ButtonLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.OKButton = New System.Windows.Forms.Button()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.ApplyButton = New System.Windows.Forms.Button()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.HeaderLabel = New System.Windows.Forms.Label()
        Me.ActionLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.PriceLabel = New System.Windows.Forms.Label()
        Me.PriceTextBox = New System.Windows.Forms.TextBox()
        Me.InputLabel = New System.Windows.Forms.Label()
        Me.InputPanel = New System.Windows.Forms.Panel()
        Me.TrackLabel = New System.Windows.Forms.Label()
        Me.ResetButton = New System.Windows.Forms.Button()
        Me.ValueLabel = New System.Windows.Forms.Label()
        Me.PercentLabel = New System.Windows.Forms.Label()
        Me.PriceTrackBar = New System.Windows.Forms.TrackBar()
        Me.ButtonLayout.SuspendLayout()
        Me.ActionLayout.SuspendLayout()
        Me.InputPanel.SuspendLayout()
        CType(Me.PriceTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonLayout
        '
        Me.ButtonLayout.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonLayout.ColumnCount = 2
        Me.ButtonLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ButtonLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ButtonLayout.Controls.Add(Me.OKButton, 0, 0)
        Me.ButtonLayout.Controls.Add(Me.CancelButton, 1, 0)
        Me.ButtonLayout.Location = New System.Drawing.Point(-35, 39)
        Me.ButtonLayout.Name = "TableLayoutPanel1"
        Me.ButtonLayout.RowCount = 1
        Me.ButtonLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ButtonLayout.Size = New System.Drawing.Size(0, 0)
        Me.ButtonLayout.TabIndex = 0
        '
        'OKButton
        '
        Me.OKButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OKButton.Location = New System.Drawing.Point(3, 3)
        Me.OKButton.Name = "OK_Button"
        Me.OKButton.Size = New System.Drawing.Size(1, 1)
        Me.OKButton.TabIndex = 0
        Me.OKButton.Text = "OK"
        '
        'CancelButton
        '
        Me.CancelButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Location = New System.Drawing.Point(3, 3)
        Me.CancelButton.Name = "Cancel_Button"
        Me.CancelButton.Size = New System.Drawing.Size(1, 1)
        Me.CancelButton.TabIndex = 1
        Me.CancelButton.Text = "Abbrechen"
        '
        'ApplyButton
        '
        Me.ApplyButton.Location = New System.Drawing.Point(3, 3)
        Me.ApplyButton.Name = "Button1"
        Me.ApplyButton.Size = New System.Drawing.Size(129, 23)
        Me.ApplyButton.TabIndex = 21
        Me.ApplyButton.Text = "Berechnen"
        Me.ApplyButton.UseVisualStyleBackColor = True
        '
        'CloseButton
        '
        Me.CloseButton.Location = New System.Drawing.Point(138, 3)
        Me.CloseButton.Name = "Button2"
        Me.CloseButton.Size = New System.Drawing.Size(130, 23)
        Me.CloseButton.TabIndex = 22
        Me.CloseButton.Text = "Zurücksetzen"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'HeaderLabel
        '
        Me.HeaderLabel.Location = New System.Drawing.Point(12, 9)
        Me.HeaderLabel.Name = "Label15"
        Me.HeaderLabel.Size = New System.Drawing.Size(381, 53)
        Me.HeaderLabel.TabIndex = 26
        Me.HeaderLabel.Text = "Bitte beachten: Diese Rechnung ist Beta und vereinfacht die Nutzung von Wärmeein" & _
            "speisung sehr stark."
        '
        'ActionLayout
        '
        Me.ActionLayout.ColumnCount = 2
        Me.ActionLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ActionLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ActionLayout.Controls.Add(Me.ApplyButton, 0, 0)
        Me.ActionLayout.Controls.Add(Me.CloseButton, 1, 0)
        Me.ActionLayout.Location = New System.Drawing.Point(63, 183)
        Me.ActionLayout.Name = "TableLayoutPanel2"
        Me.ActionLayout.RowCount = 1
        Me.ActionLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ActionLayout.Size = New System.Drawing.Size(271, 30)
        Me.ActionLayout.TabIndex = 31
        '
        'PriceLabel
        '
        Me.PriceLabel.Location = New System.Drawing.Point(187, 19)
        Me.PriceLabel.Name = "Label1006"
        Me.PriceLabel.Size = New System.Drawing.Size(50, 20)
        Me.PriceLabel.TabIndex = 44
        Me.PriceLabel.Text = "cent/kWh"
        Me.PriceLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PriceTextBox
        '
        Me.PriceTextBox.BackColor = System.Drawing.Color.White
        Me.PriceTextBox.Location = New System.Drawing.Point(131, 20)
        Me.PriceTextBox.MaxLength = 7
        Me.PriceTextBox.Name = "TextBox17"
        Me.PriceTextBox.Size = New System.Drawing.Size(50, 20)
        Me.PriceTextBox.TabIndex = 48
        Me.PriceTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'InputLabel
        '
        Me.InputLabel.Location = New System.Drawing.Point(18, 20)
        Me.InputLabel.Name = "Label5"
        Me.InputLabel.Size = New System.Drawing.Size(100, 20)
        Me.InputLabel.TabIndex = 43
        Me.InputLabel.Text = "Preis:"
        Me.InputLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'InputPanel
        '
        Me.InputPanel.Controls.Add(Me.TrackLabel)
        Me.InputPanel.Controls.Add(Me.ResetButton)
        Me.InputPanel.Controls.Add(Me.ValueLabel)
        Me.InputPanel.Controls.Add(Me.PercentLabel)
        Me.InputPanel.Controls.Add(Me.PriceTrackBar)
        Me.InputPanel.Controls.Add(Me.InputLabel)
        Me.InputPanel.Controls.Add(Me.PriceTextBox)
        Me.InputPanel.Controls.Add(Me.PriceLabel)
        Me.InputPanel.Location = New System.Drawing.Point(12, 65)
        Me.InputPanel.Name = "Panel1"
        Me.InputPanel.Size = New System.Drawing.Size(381, 103)
        Me.InputPanel.TabIndex = 51
        '
        'TrackLabel
        '
        Me.TrackLabel.Location = New System.Drawing.Point(18, 58)
        Me.TrackLabel.Name = "Label1"
        Me.TrackLabel.Size = New System.Drawing.Size(100, 20)
        Me.TrackLabel.TabIndex = 53
        Me.TrackLabel.Text = "Änderung:"
        Me.TrackLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ResetButton
        '
        Me.ResetButton.BackColor = System.Drawing.Color.White
        Me.ResetButton.Location = New System.Drawing.Point(328, 58)
        Me.ResetButton.Name = "Button43"
        Me.ResetButton.Size = New System.Drawing.Size(41, 23)
        Me.ResetButton.TabIndex = 52
        Me.ResetButton.Text = "Reset"
        Me.ResetButton.UseVisualStyleBackColor = False
        '
        'ValueLabel
        '
        Me.ValueLabel.Location = New System.Drawing.Point(255, 63)
        Me.ValueLabel.Name = "Label32"
        Me.ValueLabel.Size = New System.Drawing.Size(34, 22)
        Me.ValueLabel.TabIndex = 51
        Me.ValueLabel.Text = "Wert"
        Me.ValueLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PercentLabel
        '
        Me.PercentLabel.Location = New System.Drawing.Point(286, 63)
        Me.PercentLabel.Name = "Label31"
        Me.PercentLabel.Size = New System.Drawing.Size(36, 13)
        Me.PercentLabel.TabIndex = 50
        Me.PercentLabel.Text = "0.0%"
        '
        'PriceTrackBar
        '
        Me.PriceTrackBar.AutoSize = False
        Me.PriceTrackBar.BackColor = System.Drawing.Color.White
        Me.PriceTrackBar.LargeChange = 10
        Me.PriceTrackBar.Location = New System.Drawing.Point(124, 58)
        Me.PriceTrackBar.Maximum = 50
        Me.PriceTrackBar.Minimum = -50
        Me.PriceTrackBar.Name = "TrackBar1"
        Me.PriceTrackBar.Size = New System.Drawing.Size(131, 29)
        Me.PriceTrackBar.TabIndex = 49
        Me.PriceTrackBar.TickFrequency = 10
        '
        'FWaermeeinspeisungPreis
        '
        Me.AcceptButton = Me.OKButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        MyBase.CancelButton = Me.CancelButton
        Me.ClientSize = New System.Drawing.Size(403, 225)
        Me.Controls.Add(Me.InputPanel)
        Me.Controls.Add(Me.ActionLayout)
        Me.Controls.Add(Me.HeaderLabel)
        Me.Controls.Add(Me.ButtonLayout)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FWaermeeinspeisungPreis"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Wärmeeinspeisung Preis berechnen"
        Me.ButtonLayout.ResumeLayout(False)
        Me.ActionLayout.ResumeLayout(False)
        Me.InputPanel.ResumeLayout(False)
        Me.InputPanel.PerformLayout()
        CType(Me.PriceTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents ApplyButton As System.Windows.Forms.Button
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents ActionLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PriceLabel As System.Windows.Forms.Label
    Friend WithEvents PriceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents InputLabel As System.Windows.Forms.Label
    Friend WithEvents InputPanel As System.Windows.Forms.Panel
    Friend WithEvents TrackLabel As System.Windows.Forms.Label
    Friend WithEvents ResetButton As System.Windows.Forms.Button
    Friend WithEvents ValueLabel As System.Windows.Forms.Label
    Friend WithEvents PercentLabel As System.Windows.Forms.Label
    Friend WithEvents PriceTrackBar As System.Windows.Forms.TrackBar

End Class
