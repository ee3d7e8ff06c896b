<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CoverForm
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
        Me.pictureBox132 = New System.Windows.Forms.PictureBox()
        CType(Me.pictureBox132, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pictureBox132
        '
        Me.pictureBox132.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pictureBox132.Location = New System.Drawing.Point(12, 12)
        Me.pictureBox132.Name = "pictureBox132"
        Me.pictureBox132.Size = New System.Drawing.Size(396, 296)
        Me.pictureBox132.TabIndex = 0
        '
        'CoverForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 320)
        Me.Controls.Add(Me.pictureBox132)
        Me.Name = "CoverForm"
        Me.Text = "CoverForm"
        CType(Me.pictureBox132, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pictureBox132 As System.Windows.Forms.PictureBox
End Class
