<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProfileForm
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
        Me.HeatingCurveOption = New System.Windows.Forms.CheckBox()
        Me.HotWaterCurveOption = New System.Windows.Forms.CheckBox()
        Me.CoolingCurveOption = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'HeatingCurveOption
        '
        Me.HeatingCurveOption.AutoSize = True
        Me.HeatingCurveOption.Visible = False
        Me.HeatingCurveOption.Location = New System.Drawing.Point(12, 12)
        Me.HeatingCurveOption.Name = "HeatingCurveOption"
        Me.HeatingCurveOption.Size = New System.Drawing.Size(260, 17)
        Me.HeatingCurveOption.TabIndex = 0
        '
        'HotWaterCurveOption
        '
        Me.HotWaterCurveOption.AutoSize = True
        Me.HotWaterCurveOption.Visible = False
        Me.HotWaterCurveOption.Location = New System.Drawing.Point(12, 35)
        Me.HotWaterCurveOption.Name = "HotWaterCurveOption"
        Me.HotWaterCurveOption.Size = New System.Drawing.Size(260, 17)
        Me.HotWaterCurveOption.TabIndex = 1
        '
        'CoolingCurveOption
        '
        Me.CoolingCurveOption.AutoSize = True
        Me.CoolingCurveOption.Visible = False
        Me.CoolingCurveOption.Location = New System.Drawing.Point(12, 58)
        Me.CoolingCurveOption.Name = "CoolingCurveOption"
        Me.CoolingCurveOption.Size = New System.Drawing.Size(260, 17)
        Me.CoolingCurveOption.TabIndex = 2
        '
        'ProfileForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 84)
        Me.Controls.Add(Me.CoolingCurveOption)
        Me.Controls.Add(Me.HotWaterCurveOption)
        Me.Controls.Add(Me.HeatingCurveOption)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ProfileForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HeatingCurveOption As System.Windows.Forms.CheckBox
    Friend WithEvents HotWaterCurveOption As System.Windows.Forms.CheckBox
    Friend WithEvents CoolingCurveOption As System.Windows.Forms.CheckBox

End Class
