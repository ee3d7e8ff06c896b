<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FCheckliste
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
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GetLabel1 = New System.Windows.Forms.Label()
        Me.GetButton1 = New System.Windows.Forms.Button()
        Me.GetButton2 = New System.Windows.Forms.Button()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.GetLabel1)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(360, 80)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        '
        'GetLabel1
        '
        Me.GetLabel1.Location = New System.Drawing.Point(6, 19)
        Me.GetLabel1.Name = "GetLabel1"
        Me.GetLabel1.Size = New System.Drawing.Size(348, 55)
        Me.GetLabel1.TabIndex = 0
        '
        'GetButton1
        '
        Me.GetButton1.Location = New System.Drawing.Point(186, 102)
        Me.GetButton1.Name = "GetButton1"
        Me.GetButton1.Size = New System.Drawing.Size(90, 23)
        Me.GetButton1.TabIndex = 1
        Me.GetButton1.UseVisualStyleBackColor = True
        Me.GetButton1.DialogResult = System.Windows.Forms.DialogResult.OK
        '
        'GetButton2
        '
        Me.GetButton2.Location = New System.Drawing.Point(282, 102)
        Me.GetButton2.Name = "GetButton2"
        Me.GetButton2.Size = New System.Drawing.Size(90, 23)
        Me.GetButton2.TabIndex = 2
        Me.GetButton2.UseVisualStyleBackColor = True
        Me.GetButton2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'FCheckliste
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 137)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GetButton1)
        Me.Controls.Add(Me.GetButton2)
        Me.AcceptButton = Me.GetButton1
        Me.CancelButton = Me.GetButton2
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Name = "FCheckliste"
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GetLabel1 As System.Windows.Forms.Label
    Friend WithEvents GetButton1 As System.Windows.Forms.Button
    Friend WithEvents GetButton2 As System.Windows.Forms.Button
End Class
