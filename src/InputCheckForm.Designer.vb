<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InputCheckForm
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
        Me.InputCheckListView = New System.Windows.Forms.ListView()
        Me.ErrorsOnlyCheckBox = New System.Windows.Forms.CheckBox()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.CancelBtn = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'InputCheckListView
        '
        Me.InputCheckListView.FullRowSelect = True
        Me.InputCheckListView.GridLines = True
        Me.InputCheckListView.UseCompatibleStateImageBehavior = False
        Me.InputCheckListView.View = System.Windows.Forms.View.Details
        Me.InputCheckListView.Location = New System.Drawing.Point(12, 12)
        Me.InputCheckListView.Name = "InputCheckListView"
        Me.InputCheckListView.Size = New System.Drawing.Size(776, 400)
        Me.InputCheckListView.TabIndex = 0
        '
        'ErrorsOnlyCheckBox
        '
        Me.ErrorsOnlyCheckBox.AutoSize = True
        Me.ErrorsOnlyCheckBox.Location = New System.Drawing.Point(12, 424)
        Me.ErrorsOnlyCheckBox.Name = "ErrorsOnlyCheckBox"
        Me.ErrorsOnlyCheckBox.Size = New System.Drawing.Size(200, 17)
        Me.ErrorsOnlyCheckBox.TabIndex = 1
        Me.ErrorsOnlyCheckBox.UseVisualStyleBackColor = True
        '
        'OkButton
        '
        Me.OkButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OkButton.Location = New System.Drawing.Point(614, 445)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(81, 23)
        Me.OkButton.TabIndex = 2
        Me.OkButton.Text = "OK"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'CancelBtn
        '
        Me.CancelBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelBtn.Location = New System.Drawing.Point(707, 445)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(81, 23)
        Me.CancelBtn.TabIndex = 3
        Me.CancelBtn.Text = "Abbrechen"
        Me.CancelBtn.UseVisualStyleBackColor = True
        '
        'InputCheckForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 480)
        Me.AcceptButton = Me.OkButton
        Me.CancelButton = Me.CancelBtn
        Me.Controls.Add(Me.InputCheckListView)
        Me.Controls.Add(Me.ErrorsOnlyCheckBox)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.CancelBtn)
        Me.Name = "InputCheckForm"
        Me.Text = "kxg"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents InputCheckListView As System.Windows.Forms.ListView
    Friend WithEvents ErrorsOnlyCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents CancelBtn As System.Windows.Forms.Button
End Class
