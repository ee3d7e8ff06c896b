<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EnergyReportOptionsForm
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
        Me.PreviousPlantColumnCheckBox = New System.Windows.Forms.CheckBox()
        Me.BlankColumnACheckBox = New System.Windows.Forms.CheckBox()
        Me.NewPlantColumnCheckBox = New System.Windows.Forms.CheckBox()
        Me.BlankColumnBCheckBox = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'PreviousPlantColumnCheckBox
        '
        Me.PreviousPlantColumnCheckBox.AutoSize = True
        Me.PreviousPlantColumnCheckBox.Location = New System.Drawing.Point(12, 12)
        Me.PreviousPlantColumnCheckBox.Name = "PreviousPlantColumnCheckBox"
        Me.PreviousPlantColumnCheckBox.Size = New System.Drawing.Size(230, 17)
        Me.PreviousPlantColumnCheckBox.TabIndex = 0
        Me.PreviousPlantColumnCheckBox.UseVisualStyleBackColor = True
        '
        'BlankColumnACheckBox
        '
        Me.BlankColumnACheckBox.AutoSize = True
        Me.BlankColumnACheckBox.Location = New System.Drawing.Point(12, 38)
        Me.BlankColumnACheckBox.Name = "BlankColumnACheckBox"
        Me.BlankColumnACheckBox.Size = New System.Drawing.Size(230, 17)
        Me.BlankColumnACheckBox.TabIndex = 1
        Me.BlankColumnACheckBox.UseVisualStyleBackColor = True
        '
        'NewPlantColumnCheckBox
        '
        Me.NewPlantColumnCheckBox.AutoSize = True
        Me.NewPlantColumnCheckBox.Location = New System.Drawing.Point(12, 64)
        Me.NewPlantColumnCheckBox.Name = "NewPlantColumnCheckBox"
        Me.NewPlantColumnCheckBox.Size = New System.Drawing.Size(230, 17)
        Me.NewPlantColumnCheckBox.TabIndex = 2
        Me.NewPlantColumnCheckBox.UseVisualStyleBackColor = True
        '
        'BlankColumnBCheckBox
        '
        Me.BlankColumnBCheckBox.AutoSize = True
        Me.BlankColumnBCheckBox.Location = New System.Drawing.Point(12, 90)
        Me.BlankColumnBCheckBox.Name = "BlankColumnBCheckBox"
        Me.BlankColumnBCheckBox.Size = New System.Drawing.Size(230, 17)
        Me.BlankColumnBCheckBox.TabIndex = 3
        Me.BlankColumnBCheckBox.UseVisualStyleBackColor = True
        '
        'EnergyReportOptionsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(260, 130)
        Me.Controls.Add(Me.PreviousPlantColumnCheckBox)
        Me.Controls.Add(Me.BlankColumnACheckBox)
        Me.Controls.Add(Me.NewPlantColumnCheckBox)
        Me.Controls.Add(Me.BlankColumnBCheckBox)
        Me.Name = "EnergyReportOptionsForm"
        Me.Text = "kyw"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PreviousPlantColumnCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents BlankColumnACheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents NewPlantColumnCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents BlankColumnBCheckBox As System.Windows.Forms.CheckBox
End Class
