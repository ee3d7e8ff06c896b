<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BRIRARIX_Hersteller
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
        Me.ConfirmButton = New System.Windows.Forms.Button()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.InputPanel = New System.Windows.Forms.Panel()
        Me.ThirdTextBox = New System.Windows.Forms.TextBox()
        Me.SeventhTextBox = New System.Windows.Forms.TextBox()
        Me.EighthTextBox = New System.Windows.Forms.TextBox()
        Me.FirstTextBox = New System.Windows.Forms.TextBox()
        Me.SecondTextBox = New System.Windows.Forms.TextBox()
        Me.FifthTextBox = New System.Windows.Forms.TextBox()
        Me.FourthTextBox = New System.Windows.Forms.TextBox()
        Me.SixthLabel = New System.Windows.Forms.Label()
        Me.SeventhLabel = New System.Windows.Forms.Label()
        Me.ThirdLabel = New System.Windows.Forms.Label()
        Me.FourthLabel = New System.Windows.Forms.Label()
        Me.FifthLabel = New System.Windows.Forms.Label()
        Me.ManufacturerComboBox = New System.Windows.Forms.ComboBox()
        Me.FirstLabel = New System.Windows.Forms.Label()
        Me.SecondLabel = New System.Windows.Forms.Label()
        Me.InputPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ConfirmButton.Location = New System.Drawing.Point(119, 254)
        Me.ConfirmButton.Name = "ConfirmButton"
        Me.ConfirmButton.Size = New System.Drawing.Size(80, 23)
        Me.ConfirmButton.TabIndex = 3
        Me.ConfirmButton.Text = "Eintragen"
        Me.ConfirmButton.UseVisualStyleBackColor = True
        '
        'CloseButton
        '
        Me.CloseButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.CloseButton.Location = New System.Drawing.Point(205, 254)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(80, 23)
        Me.CloseButton.TabIndex = 4
        Me.CloseButton.Text = "Abbrechen"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'InputPanel
        '
        Me.InputPanel.Controls.Add(Me.ThirdTextBox)
        Me.InputPanel.Controls.Add(Me.SeventhTextBox)
        Me.InputPanel.Controls.Add(Me.EighthTextBox)
        Me.InputPanel.Controls.Add(Me.FirstTextBox)
        Me.InputPanel.Controls.Add(Me.SecondTextBox)
        Me.InputPanel.Controls.Add(Me.FifthTextBox)
        Me.InputPanel.Controls.Add(Me.FourthTextBox)
        Me.InputPanel.Location = New System.Drawing.Point(172, 55)
        Me.InputPanel.Name = "InputPanel"
        Me.InputPanel.Size = New System.Drawing.Size(232, 172)
        Me.InputPanel.TabIndex = 165
        '
        'ThirdTextBox
        '
        Me.ThirdTextBox.BackColor = System.Drawing.Color.White
        Me.ThirdTextBox.Location = New System.Drawing.Point(4, 81)
        Me.ThirdTextBox.MaxLength = 140
        Me.ThirdTextBox.Name = "ThirdTextBox"
        Me.ThirdTextBox.Size = New System.Drawing.Size(219, 20)
        Me.ThirdTextBox.TabIndex = 157
        '
        'SeventhTextBox
        '
        Me.SeventhTextBox.BackColor = System.Drawing.Color.White
        Me.SeventhTextBox.Location = New System.Drawing.Point(4, 107)
        Me.SeventhTextBox.MaxLength = 140
        Me.SeventhTextBox.Name = "SeventhTextBox"
        Me.SeventhTextBox.Size = New System.Drawing.Size(219, 20)
        Me.SeventhTextBox.TabIndex = 155
        '
        'EighthTextBox
        '
        Me.EighthTextBox.BackColor = System.Drawing.Color.White
        Me.EighthTextBox.Location = New System.Drawing.Point(4, 133)
        Me.EighthTextBox.MaxLength = 140
        Me.EighthTextBox.Name = "EighthTextBox"
        Me.EighthTextBox.Size = New System.Drawing.Size(219, 20)
        Me.EighthTextBox.TabIndex = 156
        '
        'FirstTextBox
        '
        Me.FirstTextBox.BackColor = System.Drawing.Color.White
        Me.FirstTextBox.Location = New System.Drawing.Point(4, 3)
        Me.FirstTextBox.MaxLength = 140
        Me.FirstTextBox.Name = "FirstTextBox"
        Me.FirstTextBox.Size = New System.Drawing.Size(219, 20)
        Me.FirstTextBox.TabIndex = 148
        '
        'SecondTextBox
        '
        Me.SecondTextBox.BackColor = System.Drawing.Color.White
        Me.SecondTextBox.Location = New System.Drawing.Point(4, 29)
        Me.SecondTextBox.MaxLength = 140
        Me.SecondTextBox.Name = "SecondTextBox"
        Me.SecondTextBox.Size = New System.Drawing.Size(219, 20)
        Me.SecondTextBox.TabIndex = 149
        '
        'FifthTextBox
        '
        Me.FifthTextBox.BackColor = System.Drawing.Color.White
        Me.FifthTextBox.Location = New System.Drawing.Point(4, 55)
        Me.FifthTextBox.MaxLength = 10
        Me.FifthTextBox.Name = "FifthTextBox"
        Me.FifthTextBox.Size = New System.Drawing.Size(42, 20)
        Me.FifthTextBox.TabIndex = 151
        '
        'FourthTextBox
        '
        Me.FourthTextBox.BackColor = System.Drawing.Color.White
        Me.FourthTextBox.Location = New System.Drawing.Point(52, 55)
        Me.FourthTextBox.MaxLength = 140
        Me.FourthTextBox.Name = "FourthTextBox"
        Me.FourthTextBox.Size = New System.Drawing.Size(171, 20)
        Me.FourthTextBox.TabIndex = 152
        '
        'SixthLabel
        '
        Me.SixthLabel.Location = New System.Drawing.Point(2, 165)
        Me.SixthLabel.Name = "SixthLabel"
        Me.SixthLabel.Size = New System.Drawing.Size(164, 13)
        Me.SixthLabel.TabIndex = 163
        Me.SixthLabel.Text = "Telefon:"
        Me.SixthLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SeventhLabel
        '
        Me.SeventhLabel.Location = New System.Drawing.Point(2, 191)
        Me.SeventhLabel.Name = "SeventhLabel"
        Me.SeventhLabel.Size = New System.Drawing.Size(164, 13)
        Me.SeventhLabel.TabIndex = 164
        Me.SeventhLabel.Text = "Internet:"
        Me.SeventhLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ThirdLabel
        '
        Me.ThirdLabel.Location = New System.Drawing.Point(6, 61)
        Me.ThirdLabel.Name = "ThirdLabel"
        Me.ThirdLabel.Size = New System.Drawing.Size(164, 13)
        Me.ThirdLabel.TabIndex = 160
        Me.ThirdLabel.Text = "Name:"
        Me.ThirdLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FourthLabel
        '
        Me.FourthLabel.Location = New System.Drawing.Point(6, 87)
        Me.FourthLabel.Name = "FourthLabel"
        Me.FourthLabel.Size = New System.Drawing.Size(164, 13)
        Me.FourthLabel.TabIndex = 161
        Me.FourthLabel.Text = "Strasse:"
        Me.FourthLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FifthLabel
        '
        Me.FifthLabel.Location = New System.Drawing.Point(6, 113)
        Me.FifthLabel.Name = "FifthLabel"
        Me.FifthLabel.Size = New System.Drawing.Size(164, 13)
        Me.FifthLabel.TabIndex = 162
        Me.FifthLabel.Text = "PLZ / Ort:"
        Me.FifthLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ManufacturerComboBox
        '
        Me.ManufacturerComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ManufacturerComboBox.FormattingEnabled = True
        Me.ManufacturerComboBox.Location = New System.Drawing.Point(176, 12)
        Me.ManufacturerComboBox.Name = "ManufacturerComboBox"
        Me.ManufacturerComboBox.Size = New System.Drawing.Size(219, 21)
        Me.ManufacturerComboBox.TabIndex = 159
        '
        'FirstLabel
        '
        Me.FirstLabel.Location = New System.Drawing.Point(6, 15)
        Me.FirstLabel.Name = "FirstLabel"
        Me.FirstLabel.Size = New System.Drawing.Size(164, 13)
        Me.FirstLabel.TabIndex = 158
        Me.FirstLabel.Text = "Firma:"
        Me.FirstLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SecondLabel
        '
        Me.SecondLabel.Location = New System.Drawing.Point(2, 139)
        Me.SecondLabel.Name = "SecondLabel"
        Me.SecondLabel.Size = New System.Drawing.Size(164, 13)
        Me.SecondLabel.TabIndex = 166
        Me.SecondLabel.Text = "Land:"
        Me.SecondLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BRIRARIX_Hersteller
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(409, 282)
        Me.Controls.Add(Me.SecondLabel)
        Me.Controls.Add(Me.InputPanel)
        Me.Controls.Add(Me.SixthLabel)
        Me.Controls.Add(Me.SeventhLabel)
        Me.Controls.Add(Me.ThirdLabel)
        Me.Controls.Add(Me.FourthLabel)
        Me.Controls.Add(Me.FifthLabel)
        Me.Controls.Add(Me.ManufacturerComboBox)
        Me.Controls.Add(Me.FirstLabel)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.ConfirmButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BRIRARIX_Hersteller"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Hersteller Eingabe"
        Me.InputPanel.ResumeLayout(False)
        Me.InputPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ConfirmButton As System.Windows.Forms.Button
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents InputPanel As System.Windows.Forms.Panel
    Friend WithEvents SeventhTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EighthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FirstTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SecondTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FifthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FourthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SixthLabel As System.Windows.Forms.Label
    Friend WithEvents SeventhLabel As System.Windows.Forms.Label
    Friend WithEvents ThirdLabel As System.Windows.Forms.Label
    Friend WithEvents FourthLabel As System.Windows.Forms.Label
    Friend WithEvents FifthLabel As System.Windows.Forms.Label
    Friend WithEvents ManufacturerComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents FirstLabel As System.Windows.Forms.Label
    Friend WithEvents ThirdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SecondLabel As System.Windows.Forms.Label

End Class
