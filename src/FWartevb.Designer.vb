<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FWartevb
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

    ''NOTE: The following procedure is required by the Windows Form Designer
    ''It can be modified using the Windows Form Designer.  
    ''Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
     Private Sub InitializeComponent()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.InfoGroup = New System.Windows.Forms.GroupBox()
        Me.InfoGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.Location = New System.Drawing.Point(11, 122)
        Me.TitleLabel.Name = "Label1"
        Me.TitleLabel.Size = New System.Drawing.Size(216, 20)
        Me.TitleLabel.TabIndex = 1
        Me.TitleLabel.Text = "wird gerechnet..."
        '
        'InfoGroup
        '
        Me.InfoGroup.Controls.Add(Me.TitleLabel)
        Me.InfoGroup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.InfoGroup.Location = New System.Drawing.Point(12, 12)
        Me.InfoGroup.Name = "GroupBox1"
        Me.InfoGroup.Size = New System.Drawing.Size(235, 151)
        Me.InfoGroup.TabIndex = 2
        Me.InfoGroup.TabStop = False
        '
        'FWartevb
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(261, 179)
        Me.ControlBox = False
        Me.Controls.Add(Me.InfoGroup)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FWartevb"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Warten"
        Me.InfoGroup.ResumeLayout(False)
        Me.InfoGroup.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents InfoGroup As System.Windows.Forms.GroupBox
End Class
