<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SplashForm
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
        Me.SplashLabel = New System.Windows.Forms.Label()
        Me.StartupProgressBar = New System.Windows.Forms.ProgressBar()
        Me.SuspendLayout()
        '
        'SplashLabel
        '
        Me.SplashLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SplashLabel.Location = New System.Drawing.Point(12, 20)
        Me.SplashLabel.Name = "SplashLabel"
        Me.SplashLabel.Size = New System.Drawing.Size(376, 90)
        Me.SplashLabel.TabIndex = 0
        Me.SplashLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StartupProgressBar
        '
        Me.StartupProgressBar.Location = New System.Drawing.Point(12, 125)
        Me.StartupProgressBar.Name = "StartupProgressBar"
        Me.StartupProgressBar.Size = New System.Drawing.Size(376, 20)
        Me.StartupProgressBar.TabIndex = 1
        '
        'SplashForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 160)
        Me.ControlBox = False
        Me.Controls.Add(Me.StartupProgressBar)
        Me.Controls.Add(Me.SplashLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "SplashForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplashLabel As System.Windows.Forms.Label
    Friend WithEvents StartupProgressBar As System.Windows.Forms.ProgressBar
End Class
