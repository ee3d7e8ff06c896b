<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FSprachauswahl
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
        Me.Legal_language_countrie = New System.Windows.Forms.Label()
        Me.GoBTN = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Legal_language_countrie
        '
        Me.Legal_language_countrie.Location = New System.Drawing.Point(12, 12)
        Me.Legal_language_countrie.Name = "Legal_language_countrie"
        Me.Legal_language_countrie.Size = New System.Drawing.Size(260, 40)
        Me.Legal_language_countrie.TabIndex = 0
        '
        'GoBTN
        '
        Me.GoBTN.Location = New System.Drawing.Point(182, 60)
        Me.GoBTN.Name = "GoBTN"
        Me.GoBTN.Size = New System.Drawing.Size(90, 23)
        Me.GoBTN.TabIndex = 1
        Me.GoBTN.UseVisualStyleBackColor = True
        Me.GoBTN.DialogResult = System.Windows.Forms.DialogResult.OK
        '
        'FSprachauswahl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 95)
        Me.Controls.Add(Me.Legal_language_countrie)
        Me.Controls.Add(Me.GoBTN)
        Me.AcceptButton = Me.GoBTN
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Name = "FSprachauswahl"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Legal_language_countrie As System.Windows.Forms.Label
    Friend WithEvents GoBTN As System.Windows.Forms.Button
End Class
