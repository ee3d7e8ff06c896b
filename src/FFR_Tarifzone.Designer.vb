<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FFR_Tarifzone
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
        Me.ZoneLabel = New System.Windows.Forms.Label()
        Me.ZoneComboBox = New System.Windows.Forms.ComboBox()
        Me.InfoLabel = New System.Windows.Forms.Label()
        Me.ConfirmButton = New System.Windows.Forms.Button()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ZoneLabel
        '
        Me.ZoneLabel.Location = New System.Drawing.Point(12, 12)
        Me.ZoneLabel.Name = "ZoneLabel"
        Me.ZoneLabel.Size = New System.Drawing.Size(180, 20)
        Me.ZoneLabel.TabIndex = 0
        Me.ZoneLabel.Text = "Tarifzone:"
        '
        'ZoneComboBox
        '
        Me.ZoneComboBox.Location = New System.Drawing.Point(12, 38)
        Me.ZoneComboBox.Name = "ZoneComboBox"
        Me.ZoneComboBox.Size = New System.Drawing.Size(360, 21)
        Me.ZoneComboBox.TabIndex = 1
        Me.ZoneComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'InfoLabel
        '
        Me.InfoLabel.Location = New System.Drawing.Point(12, 65)
        Me.InfoLabel.Name = "InfoLabel"
        Me.InfoLabel.Size = New System.Drawing.Size(380, 40)
        Me.InfoLabel.TabIndex = 2
        Me.InfoLabel.Text = "InfoLabel"
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Location = New System.Drawing.Point(12, 111)
        Me.ConfirmButton.Name = "ConfirmButton"
        Me.ConfirmButton.Size = New System.Drawing.Size(90, 25)
        Me.ConfirmButton.TabIndex = 3
        Me.ConfirmButton.Text = "OK"
        Me.ConfirmButton.UseVisualStyleBackColor = True
        '
        'CloseButton
        '
        Me.CloseButton.Location = New System.Drawing.Point(110, 111)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(90, 25)
        Me.CloseButton.TabIndex = 4
        Me.CloseButton.Text = "Abbrechen"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'FFR_Tarifzone
        '
        Me.AcceptButton = Me.ConfirmButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CloseButton
        Me.ClientSize = New System.Drawing.Size(420, 146)
        Me.Controls.Add(Me.ZoneLabel)
        Me.Controls.Add(Me.ZoneComboBox)
        Me.Controls.Add(Me.InfoLabel)
        Me.Controls.Add(Me.ConfirmButton)
        Me.Controls.Add(Me.CloseButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FFR_Tarifzone"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Tarifzone"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ZoneLabel As System.Windows.Forms.Label
    Friend WithEvents ZoneComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents InfoLabel As System.Windows.Forms.Label
    Friend WithEvents ConfirmButton As System.Windows.Forms.Button
    Friend WithEvents CloseButton As System.Windows.Forms.Button

End Class
