<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FLastgangDetailsStrom
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.HiddenInfoLabel = New System.Windows.Forms.Label
        Me.ActionButton = New System.Windows.Forms.Button
        Me.NoteTextBox = New System.Windows.Forms.TextBox
        Me.NoteLabel = New System.Windows.Forms.Label
        Me.FirstUnitLabel = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.ValueCaptionLabel = New System.Windows.Forms.Label
        Me.AmountTextBox = New System.Windows.Forms.TextBox
        Me.AmountLabel = New System.Windows.Forms.Label
        Me.PeriodLabel = New System.Windows.Forms.Label
        Me.CloseButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'HiddenInfoLabel
        '
        Me.HiddenInfoLabel.AutoSize = True
        Me.HiddenInfoLabel.Location = New System.Drawing.Point(330, 119)
        Me.HiddenInfoLabel.Name = "Label7"
        Me.HiddenInfoLabel.Size = New System.Drawing.Size(51, 13)
        Me.HiddenInfoLabel.TabIndex = 18
        Me.HiddenInfoLabel.Text = "Change:"
        Me.HiddenInfoLabel.Visible = False
        '
        'ActionButton
        '
        Me.ActionButton.BackColor = System.Drawing.Color.White
        Me.ActionButton.Location = New System.Drawing.Point(101, 109)
        Me.ActionButton.Name = "Button1"
        Me.ActionButton.Size = New System.Drawing.Size(85, 23)
        Me.ActionButton.TabIndex = 30
        Me.ActionButton.Text = "Save"
        Me.ActionButton.UseVisualStyleBackColor = False
        '
        'NoteTextBox
        '
        Me.NoteTextBox.BackColor = System.Drawing.Color.White
        Me.NoteTextBox.Location = New System.Drawing.Point(157, 18)
        Me.NoteTextBox.MaxLength = 140
        Me.NoteTextBox.Name = "TextBox1"
        Me.NoteTextBox.Size = New System.Drawing.Size(180, 20)
        Me.NoteTextBox.TabIndex = 10
        '
        'NoteLabel
        '
        Me.NoteLabel.AutoSize = True
        Me.NoteLabel.Location = New System.Drawing.Point(79, 21)
        Me.NoteLabel.Name = "Label1"
        Me.NoteLabel.Size = New System.Drawing.Size(72, 13)
        Me.NoteLabel.TabIndex = 13
        Me.NoteLabel.Text = "Description:"
        '
        'FirstUnitLabel
        '
        Me.FirstUnitLabel.AutoSize = True
        Me.FirstUnitLabel.Location = New System.Drawing.Point(246, 49)
        Me.FirstUnitLabel.Name = "Label12"
        Me.FirstUnitLabel.Size = New System.Drawing.Size(30, 13)
        Me.FirstUnitLabel.TabIndex = 32
        Me.FirstUnitLabel.Text = "Watt"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(246, 77)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(30, 13)
        Me.Label11.TabIndex = 31
        Me.Label11.Text = "Watt"
        '
        'ValueCaptionLabel
        '
        Me.ValueCaptionLabel.Location = New System.Drawing.Point(157, 49)
        Me.ValueCaptionLabel.Name = "Label10"
        Me.ValueCaptionLabel.Size = New System.Drawing.Size(87, 13)
        Me.ValueCaptionLabel.TabIndex = 30
        Me.ValueCaptionLabel.Text = "0W"
        Me.ValueCaptionLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'AmountTextBox
        '
        Me.AmountTextBox.BackColor = System.Drawing.Color.White
        Me.AmountTextBox.Location = New System.Drawing.Point(157, 74)
        Me.AmountTextBox.MaxLength = 11
        Me.AmountTextBox.Name = "TextBox5"
        Me.AmountTextBox.Size = New System.Drawing.Size(85, 20)
        Me.AmountTextBox.TabIndex = 20
        Me.AmountTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'AmountLabel
        '
        Me.AmountLabel.AutoSize = True
        Me.AmountLabel.Location = New System.Drawing.Point(55, 77)
        Me.AmountLabel.Name = "Label9"
        Me.AmountLabel.Size = New System.Drawing.Size(96, 13)
        Me.AmountLabel.TabIndex = 28
        Me.AmountLabel.Text = "Reset Threshold:"
        '
        'PeriodLabel
        '
        Me.PeriodLabel.AutoSize = True
        Me.PeriodLabel.Location = New System.Drawing.Point(37, 49)
        Me.PeriodLabel.Name = "Label8"
        Me.PeriodLabel.Size = New System.Drawing.Size(114, 13)
        Me.PeriodLabel.TabIndex = 27
        Me.PeriodLabel.Text = "Operating threshold:"
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.Color.White
        Me.CloseButton.Location = New System.Drawing.Point(211, 109)
        Me.CloseButton.Name = "Button2"
        Me.CloseButton.Size = New System.Drawing.Size(85, 23)
        Me.CloseButton.TabIndex = 40
        Me.CloseButton.Text = "Close"
        Me.CloseButton.UseVisualStyleBackColor = False
        '
        'FLastgangDetailsStrom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(396, 143)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.FirstUnitLabel)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.ValueCaptionLabel)
        Me.Controls.Add(Me.AmountTextBox)
        Me.Controls.Add(Me.AmountLabel)
        Me.Controls.Add(Me.PeriodLabel)
        Me.Controls.Add(Me.HiddenInfoLabel)
        Me.Controls.Add(Me.ActionButton)
        Me.Controls.Add(Me.NoteTextBox)
        Me.Controls.Add(Me.NoteLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FLastgangDetailsStrom"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Current output property"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HiddenInfoLabel As System.Windows.Forms.Label
    Friend WithEvents ActionButton As System.Windows.Forms.Button
    Friend WithEvents NoteTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents FirstUnitLabel As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ValueCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents AmountTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AmountLabel As System.Windows.Forms.Label
    Friend WithEvents PeriodLabel As System.Windows.Forms.Label
    Friend WithEvents CloseButton As System.Windows.Forms.Button
End Class
