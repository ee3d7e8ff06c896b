<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OptionsForm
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
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.get_TitleLabel = New System.Windows.Forms.Label()
        Me.get_HeaderLabel = New System.Windows.Forms.Label()
        Me.get_ItemGroup = New System.Windows.Forms.GroupBox()
        Me.get_ItemLabel = New System.Windows.Forms.Label()
        Me.get_SecondGroup = New System.Windows.Forms.GroupBox()
        Me.get_SecondLabel = New System.Windows.Forms.Label()
        Me.get_SecondComboBox = New System.Windows.Forms.ComboBox()
        Me.get_ThirdGroup = New System.Windows.Forms.GroupBox()
        Me.get_ThirdLabel = New System.Windows.Forms.Label()
        Me.get_ModeRadioA = New System.Windows.Forms.RadioButton()
        Me.get_ModeRadioB = New System.Windows.Forms.RadioButton()
        Me.get_OffsetLabel = New System.Windows.Forms.Label()
        Me.get_FourthGroup = New System.Windows.Forms.GroupBox()
        Me.get_ChoiceRadioA = New System.Windows.Forms.RadioButton()
        Me.get_ChoiceRadioB = New System.Windows.Forms.RadioButton()
        Me.get_FifthGroup = New System.Windows.Forms.GroupBox()
        Me.OverrideCheckBox = New System.Windows.Forms.CheckBox()
        Me.get_NoteLabel = New System.Windows.Forms.Label()
        Me.get_ResetButton = New System.Windows.Forms.Button()
        Me.get_ConfirmButton = New System.Windows.Forms.Button()
        Me.get_CloseButton = New System.Windows.Forms.Button()
        Me.get_ItemGroup.SuspendLayout()
        Me.get_SecondGroup.SuspendLayout()
        Me.get_ThirdGroup.SuspendLayout()
        Me.get_FourthGroup.SuspendLayout()
        Me.get_FifthGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'get_TitleLabel
        '
        Me.get_TitleLabel.Location = New System.Drawing.Point(12, 9)
        Me.get_TitleLabel.Name = "get_TitleLabel"
        Me.get_TitleLabel.Size = New System.Drawing.Size(460, 17)
        Me.get_TitleLabel.TabIndex = 0
        '
        'get_HeaderLabel
        '
        Me.get_HeaderLabel.Location = New System.Drawing.Point(12, 30)
        Me.get_HeaderLabel.Name = "get_HeaderLabel"
        Me.get_HeaderLabel.Size = New System.Drawing.Size(460, 17)
        Me.get_HeaderLabel.TabIndex = 1
        '
        'get_ItemGroup
        '
        Me.get_ItemGroup.Controls.Add(Me.get_ItemLabel)
        Me.get_ItemGroup.Location = New System.Drawing.Point(12, 52)
        Me.get_ItemGroup.Name = "get_ItemGroup"
        Me.get_ItemGroup.Size = New System.Drawing.Size(460, 45)
        Me.get_ItemGroup.TabIndex = 2
        Me.get_ItemGroup.TabStop = False
        '
        'get_ItemLabel
        '
        Me.get_ItemLabel.Location = New System.Drawing.Point(6, 19)
        Me.get_ItemLabel.Name = "get_ItemLabel"
        Me.get_ItemLabel.Size = New System.Drawing.Size(448, 17)
        Me.get_ItemLabel.TabIndex = 0
        '
        'get_SecondGroup
        '
        Me.get_SecondGroup.Controls.Add(Me.get_SecondLabel)
        Me.get_SecondGroup.Controls.Add(Me.get_SecondComboBox)
        Me.get_SecondGroup.Location = New System.Drawing.Point(12, 103)
        Me.get_SecondGroup.Name = "get_SecondGroup"
        Me.get_SecondGroup.Size = New System.Drawing.Size(460, 50)
        Me.get_SecondGroup.TabIndex = 3
        Me.get_SecondGroup.TabStop = False
        '
        'get_SecondLabel
        '
        Me.get_SecondLabel.Location = New System.Drawing.Point(6, 22)
        Me.get_SecondLabel.Name = "get_SecondLabel"
        Me.get_SecondLabel.Size = New System.Drawing.Size(180, 17)
        Me.get_SecondLabel.TabIndex = 0
        '
        'get_SecondComboBox
        '
        Me.get_SecondComboBox.Location = New System.Drawing.Point(192, 19)
        Me.get_SecondComboBox.Name = "get_SecondComboBox"
        Me.get_SecondComboBox.Size = New System.Drawing.Size(262, 21)
        Me.get_SecondComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.get_SecondComboBox.TabIndex = 1
        '
        'get_ThirdGroup
        '
        Me.get_ThirdGroup.Controls.Add(Me.get_ThirdLabel)
        Me.get_ThirdGroup.Controls.Add(Me.get_ModeRadioA)
        Me.get_ThirdGroup.Controls.Add(Me.get_ModeRadioB)
        Me.get_ThirdGroup.Controls.Add(Me.get_OffsetLabel)
        Me.get_ThirdGroup.Location = New System.Drawing.Point(12, 159)
        Me.get_ThirdGroup.Name = "get_ThirdGroup"
        Me.get_ThirdGroup.Size = New System.Drawing.Size(460, 70)
        Me.get_ThirdGroup.TabIndex = 4
        Me.get_ThirdGroup.TabStop = False
        '
        'get_ThirdLabel
        '
        Me.get_ThirdLabel.Location = New System.Drawing.Point(6, 19)
        Me.get_ThirdLabel.Name = "get_ThirdLabel"
        Me.get_ThirdLabel.Size = New System.Drawing.Size(448, 17)
        Me.get_ThirdLabel.TabIndex = 0
        '
        'get_ModeRadioA
        '
        Me.get_ModeRadioA.Location = New System.Drawing.Point(6, 42)
        Me.get_ModeRadioA.Name = "get_ModeRadioA"
        Me.get_ModeRadioA.Size = New System.Drawing.Size(140, 17)
        Me.get_ModeRadioA.TabIndex = 1
        Me.get_ModeRadioA.UseVisualStyleBackColor = True
        '
        'get_ModeRadioB
        '
        Me.get_ModeRadioB.Location = New System.Drawing.Point(152, 42)
        Me.get_ModeRadioB.Name = "get_ModeRadioB"
        Me.get_ModeRadioB.Size = New System.Drawing.Size(140, 17)
        Me.get_ModeRadioB.TabIndex = 2
        Me.get_ModeRadioB.UseVisualStyleBackColor = True
        '
        'get_OffsetLabel
        '
        Me.get_OffsetLabel.Location = New System.Drawing.Point(298, 42)
        Me.get_OffsetLabel.Name = "get_OffsetLabel"
        Me.get_OffsetLabel.Size = New System.Drawing.Size(156, 17)
        Me.get_OffsetLabel.TabIndex = 3
        '
        'get_FourthGroup
        '
        Me.get_FourthGroup.Controls.Add(Me.get_ChoiceRadioA)
        Me.get_FourthGroup.Controls.Add(Me.get_ChoiceRadioB)
        Me.get_FourthGroup.Location = New System.Drawing.Point(12, 235)
        Me.get_FourthGroup.Name = "get_FourthGroup"
        Me.get_FourthGroup.Size = New System.Drawing.Size(460, 45)
        Me.get_FourthGroup.TabIndex = 5
        Me.get_FourthGroup.TabStop = False
        '
        'get_ChoiceRadioA
        '
        Me.get_ChoiceRadioA.Location = New System.Drawing.Point(6, 19)
        Me.get_ChoiceRadioA.Name = "get_ChoiceRadioA"
        Me.get_ChoiceRadioA.Size = New System.Drawing.Size(220, 17)
        Me.get_ChoiceRadioA.TabIndex = 0
        Me.get_ChoiceRadioA.UseVisualStyleBackColor = True
        '
        'get_ChoiceRadioB
        '
        Me.get_ChoiceRadioB.Location = New System.Drawing.Point(232, 19)
        Me.get_ChoiceRadioB.Name = "get_ChoiceRadioB"
        Me.get_ChoiceRadioB.Size = New System.Drawing.Size(220, 17)
        Me.get_ChoiceRadioB.TabIndex = 1
        Me.get_ChoiceRadioB.UseVisualStyleBackColor = True
        '
        'get_FifthGroup
        '
        Me.get_FifthGroup.Controls.Add(Me.OverrideCheckBox)
        Me.get_FifthGroup.Controls.Add(Me.get_NoteLabel)
        Me.get_FifthGroup.Location = New System.Drawing.Point(12, 286)
        Me.get_FifthGroup.Name = "get_FifthGroup"
        Me.get_FifthGroup.Size = New System.Drawing.Size(460, 70)
        Me.get_FifthGroup.TabIndex = 6
        Me.get_FifthGroup.TabStop = False
        '
        'OverrideCheckBox
        '
        Me.OverrideCheckBox.Location = New System.Drawing.Point(6, 19)
        Me.OverrideCheckBox.Name = "OverrideCheckBox"
        Me.OverrideCheckBox.Size = New System.Drawing.Size(448, 17)
        Me.OverrideCheckBox.TabIndex = 0
        Me.OverrideCheckBox.UseVisualStyleBackColor = True
        '
        'get_NoteLabel
        '
        Me.get_NoteLabel.Location = New System.Drawing.Point(6, 42)
        Me.get_NoteLabel.Name = "get_NoteLabel"
        Me.get_NoteLabel.Size = New System.Drawing.Size(448, 17)
        Me.get_NoteLabel.TabIndex = 1
        '
        'get_ResetButton
        '
        Me.get_ResetButton.Location = New System.Drawing.Point(12, 366)
        Me.get_ResetButton.Name = "get_ResetButton"
        Me.get_ResetButton.Size = New System.Drawing.Size(90, 23)
        Me.get_ResetButton.TabIndex = 7
        Me.get_ResetButton.UseVisualStyleBackColor = True
        '
        'get_ConfirmButton
        '
        Me.get_ConfirmButton.Location = New System.Drawing.Point(286, 366)
        Me.get_ConfirmButton.Name = "get_ConfirmButton"
        Me.get_ConfirmButton.Size = New System.Drawing.Size(90, 23)
        Me.get_ConfirmButton.TabIndex = 8
        Me.get_ConfirmButton.UseVisualStyleBackColor = True
        Me.get_ConfirmButton.DialogResult = System.Windows.Forms.DialogResult.OK
        '
        'get_CloseButton
        '
        Me.get_CloseButton.Location = New System.Drawing.Point(382, 366)
        Me.get_CloseButton.Name = "get_CloseButton"
        Me.get_CloseButton.Size = New System.Drawing.Size(90, 23)
        Me.get_CloseButton.TabIndex = 9
        Me.get_CloseButton.UseVisualStyleBackColor = True
        Me.get_CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'OptionsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 401)
        Me.Controls.Add(Me.get_TitleLabel)
        Me.Controls.Add(Me.get_HeaderLabel)
        Me.Controls.Add(Me.get_ItemGroup)
        Me.Controls.Add(Me.get_SecondGroup)
        Me.Controls.Add(Me.get_ThirdGroup)
        Me.Controls.Add(Me.get_FourthGroup)
        Me.Controls.Add(Me.get_FifthGroup)
        Me.Controls.Add(Me.get_ResetButton)
        Me.Controls.Add(Me.get_ConfirmButton)
        Me.Controls.Add(Me.get_CloseButton)
        Me.AcceptButton = Me.get_ConfirmButton
        Me.CancelButton = Me.get_CloseButton
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Name = "OptionsForm"
        Me.get_FifthGroup.ResumeLayout(False)
        Me.get_FourthGroup.ResumeLayout(False)
        Me.get_ThirdGroup.ResumeLayout(False)
        Me.get_SecondGroup.ResumeLayout(False)
        Me.get_ItemGroup.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents get_TitleLabel As System.Windows.Forms.Label
    Friend WithEvents get_HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents get_ItemGroup As System.Windows.Forms.GroupBox
    Friend WithEvents get_ItemLabel As System.Windows.Forms.Label
    Friend WithEvents get_SecondGroup As System.Windows.Forms.GroupBox
    Friend WithEvents get_SecondLabel As System.Windows.Forms.Label
    Friend WithEvents get_SecondComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents get_ThirdGroup As System.Windows.Forms.GroupBox
    Friend WithEvents get_ThirdLabel As System.Windows.Forms.Label
    Friend WithEvents get_ModeRadioA As System.Windows.Forms.RadioButton
    Friend WithEvents get_ModeRadioB As System.Windows.Forms.RadioButton
    Friend WithEvents get_OffsetLabel As System.Windows.Forms.Label
    Friend WithEvents get_FourthGroup As System.Windows.Forms.GroupBox
    Friend WithEvents get_ChoiceRadioA As System.Windows.Forms.RadioButton
    Friend WithEvents get_ChoiceRadioB As System.Windows.Forms.RadioButton
    Friend WithEvents get_FifthGroup As System.Windows.Forms.GroupBox
    Friend WithEvents OverrideCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents get_NoteLabel As System.Windows.Forms.Label
    Friend WithEvents get_ResetButton As System.Windows.Forms.Button
    Friend WithEvents get_ConfirmButton As System.Windows.Forms.Button
    Friend WithEvents get_CloseButton As System.Windows.Forms.Button
End Class
