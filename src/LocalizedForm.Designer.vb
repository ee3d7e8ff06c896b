<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LocalizedForm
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.GroupBox212 = New System.Windows.Forms.GroupBox()
        Me.HintControl = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox212.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 50)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Location = New System.Drawing.Point(218, 12)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(200, 50)
        Me.GroupBox7.TabIndex = 1
        Me.GroupBox7.TabStop = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Location = New System.Drawing.Point(424, 12)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(200, 50)
        Me.GroupBox10.TabIndex = 2
        Me.GroupBox10.TabStop = False
        '
        'GroupBox12
        '
        Me.GroupBox12.Location = New System.Drawing.Point(12, 68)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(200, 50)
        Me.GroupBox12.TabIndex = 3
        Me.GroupBox12.TabStop = False
        '
        'GroupBox13
        '
        Me.GroupBox13.Location = New System.Drawing.Point(218, 68)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(200, 50)
        Me.GroupBox13.TabIndex = 4
        Me.GroupBox13.TabStop = False
        '
        'GroupBox14
        '
        Me.GroupBox14.Location = New System.Drawing.Point(424, 68)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(200, 50)
        Me.GroupBox14.TabIndex = 5
        Me.GroupBox14.TabStop = False
        '
        'GroupBox15
        '
        Me.GroupBox15.Location = New System.Drawing.Point(12, 124)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(200, 50)
        Me.GroupBox15.TabIndex = 6
        Me.GroupBox15.TabStop = False
        '
        'GroupBox16
        '
        Me.GroupBox16.Location = New System.Drawing.Point(218, 124)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(200, 50)
        Me.GroupBox16.TabIndex = 7
        Me.GroupBox16.TabStop = False
        '
        'GroupBox17
        '
        Me.GroupBox17.Location = New System.Drawing.Point(424, 124)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(200, 50)
        Me.GroupBox17.TabIndex = 8
        Me.GroupBox17.TabStop = False
        '
        'GroupBox18
        '
        Me.GroupBox18.Location = New System.Drawing.Point(12, 180)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(200, 50)
        Me.GroupBox18.TabIndex = 9
        Me.GroupBox18.TabStop = False
        '
        'GroupBox19
        '
        Me.GroupBox19.Location = New System.Drawing.Point(218, 180)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(200, 50)
        Me.GroupBox19.TabIndex = 10
        Me.GroupBox19.TabStop = False
        '
        'GroupBox20
        '
        Me.GroupBox20.Location = New System.Drawing.Point(424, 180)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(200, 50)
        Me.GroupBox20.TabIndex = 11
        Me.GroupBox20.TabStop = False
        '
        'GroupBox21
        '
        Me.GroupBox21.Location = New System.Drawing.Point(12, 236)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(200, 50)
        Me.GroupBox21.TabIndex = 12
        Me.GroupBox21.TabStop = False
        '
        'GroupBox22
        '
        Me.GroupBox22.Location = New System.Drawing.Point(218, 236)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(200, 50)
        Me.GroupBox22.TabIndex = 13
        Me.GroupBox22.TabStop = False
        '
        'GroupBox24
        '
        Me.GroupBox24.Location = New System.Drawing.Point(424, 236)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(200, 50)
        Me.GroupBox24.TabIndex = 14
        Me.GroupBox24.TabStop = False
        '
        'GroupBox25
        '
        Me.GroupBox25.Location = New System.Drawing.Point(12, 292)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(200, 50)
        Me.GroupBox25.TabIndex = 15
        Me.GroupBox25.TabStop = False
        '
        'GroupBox212
        '
        Me.GroupBox212.Location = New System.Drawing.Point(218, 292)
        Me.GroupBox212.Name = "GroupBox212"
        Me.GroupBox212.Size = New System.Drawing.Size(200, 50)
        Me.GroupBox212.TabIndex = 16
        Me.GroupBox212.TabStop = False
        '
        'HintControl
        '
        Me.HintControl.Location = New System.Drawing.Point(12, 352)
        Me.HintControl.Name = "HintControl"
        Me.HintControl.Size = New System.Drawing.Size(610, 17)
        Me.HintControl.TabIndex = 17
        '
        'LocalizedForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(636, 381)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.GroupBox12)
        Me.Controls.Add(Me.GroupBox13)
        Me.Controls.Add(Me.GroupBox14)
        Me.Controls.Add(Me.GroupBox15)
        Me.Controls.Add(Me.GroupBox16)
        Me.Controls.Add(Me.GroupBox17)
        Me.Controls.Add(Me.GroupBox18)
        Me.Controls.Add(Me.GroupBox19)
        Me.Controls.Add(Me.GroupBox20)
        Me.Controls.Add(Me.GroupBox21)
        Me.Controls.Add(Me.GroupBox22)
        Me.Controls.Add(Me.GroupBox24)
        Me.Controls.Add(Me.GroupBox25)
        Me.Controls.Add(Me.GroupBox212)
        Me.Controls.Add(Me.HintControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Name = "LocalizedForm"
        Me.GroupBox212.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox24 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox25 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox212 As System.Windows.Forms.GroupBox
    Friend WithEvents HintControl As System.Windows.Forms.Label
End Class
