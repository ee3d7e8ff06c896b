<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FLastgangGeneratorAbfrageSpeichern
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
        Me.HeaderLabel = New System.Windows.Forms.Label()
        Me.OptionOne = New System.Windows.Forms.RadioButton()
        Me.OptionTwo = New System.Windows.Forms.RadioButton()
        Me.ValueTextBox = New System.Windows.Forms.TextBox()
        Me.OptionThree = New System.Windows.Forms.RadioButton()
        Me.ConfirmButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'HeaderLabel
        '
        Me.HeaderLabel.Location = New System.Drawing.Point(12, 9)
        Me.HeaderLabel.Name = "HeaderLabel"
        Me.HeaderLabel.Size = New System.Drawing.Size(310, 26)
        Me.HeaderLabel.TabIndex = 0
        '
        'OptionOne
        '
        Me.OptionOne.AutoSize = True
        Me.OptionOne.Location = New System.Drawing.Point(15, 40)
        Me.OptionOne.Name = "OptionOne"
        Me.OptionOne.Size = New System.Drawing.Size(300, 17)
        Me.OptionOne.TabIndex = 1
        '
        'OptionTwo
        '
        Me.OptionTwo.AutoSize = True
        Me.OptionTwo.Location = New System.Drawing.Point(15, 63)
        Me.OptionTwo.Name = "OptionTwo"
        Me.OptionTwo.Size = New System.Drawing.Size(300, 17)
        Me.OptionTwo.TabIndex = 2
        '
        'ValueTextBox
        '
        Me.ValueTextBox.Location = New System.Drawing.Point(33, 86)
        Me.ValueTextBox.Name = "ValueTextBox"
        Me.ValueTextBox.Size = New System.Drawing.Size(289, 20)
        Me.ValueTextBox.TabIndex = 3
        '
        'OptionThree
        '
        Me.OptionThree.AutoSize = True
        Me.OptionThree.Location = New System.Drawing.Point(15, 112)
        Me.OptionThree.Name = "OptionThree"
        Me.OptionThree.Size = New System.Drawing.Size(300, 17)
        Me.OptionThree.TabIndex = 4
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Location = New System.Drawing.Point(247, 151)
        Me.ConfirmButton.Name = "ConfirmButton"
        Me.ConfirmButton.Size = New System.Drawing.Size(75, 23)
        Me.ConfirmButton.TabIndex = 5
        '
        'FLastgangGeneratorAbfrageSpeichern
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AcceptButton = Me.ConfirmButton
        Me.ClientSize = New System.Drawing.Size(334, 186)
        Me.Controls.Add(Me.ConfirmButton)
        Me.Controls.Add(Me.OptionThree)
        Me.Controls.Add(Me.ValueTextBox)
        Me.Controls.Add(Me.OptionTwo)
        Me.Controls.Add(Me.OptionOne)
        Me.Controls.Add(Me.HeaderLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FLastgangGeneratorAbfrageSpeichern"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents OptionOne As System.Windows.Forms.RadioButton
    Friend WithEvents OptionTwo As System.Windows.Forms.RadioButton
    Friend WithEvents ValueTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OptionThree As System.Windows.Forms.RadioButton
    Friend WithEvents ConfirmButton As System.Windows.Forms.Button

End Class
