<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FLastgangGeneratorProjekt
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 70)
        Me.Label1.Name = ChrW(105) & ChrW(100) & ChrW(113)
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = ChrW(68) & ChrW(97) & ChrW(116) & ChrW(101) & ChrW(105) & ChrW(58)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(22, 102)
        Me.Label2.Name = ChrW(105) & ChrW(100) & ChrW(114)
        Me.Label2.Size = New System.Drawing.Size(24, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = ChrW(86) & ChrW(111) & ChrW(114) & ChrW(110) & ChrW(97) & ChrW(109) & ChrW(101) & ChrW(58)
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.Location = New System.Drawing.Point(114, 67)
        Me.TextBox1.MaxLength = 140
        Me.TextBox1.Name = ChrW(105) & ChrW(100) & ChrW(115)
        Me.TextBox1.Size = New System.Drawing.Size(152, 20)
        Me.TextBox1.TabIndex = 2
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.Location = New System.Drawing.Point(114, 99)
        Me.TextBox2.MaxLength = 140
        Me.TextBox2.Name = ChrW(105) & ChrW(100) & ChrW(116)
        Me.TextBox2.Size = New System.Drawing.Size(152, 20)
        Me.TextBox2.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(22, 13)
        Me.Label3.Name = ChrW(105) & ChrW(100) & ChrW(117)
        Me.Label3.Size = New System.Drawing.Size(301, 42)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = ChrW(45)
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Location = New System.Drawing.Point(125, 172)
        Me.Button1.Name = ChrW(105) & ChrW(100) & ChrW(118)
        Me.Button1.Size = New System.Drawing.Size(89, 23)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = ChrW(69) & ChrW(120) & ChrW(112) & ChrW(111) & ChrW(114) & ChrW(116) & ChrW(105) & ChrW(101) & ChrW(114) & ChrW(101) & ChrW(110)
        Me.Button1.UseVisualStyleBackColor = False
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.White
        Me.TextBox3.Location = New System.Drawing.Point(114, 128)
        Me.TextBox3.MaxLength = 140
        Me.TextBox3.Name = ChrW(105) & ChrW(100) & ChrW(120)
        Me.TextBox3.Size = New System.Drawing.Size(152, 20)
        Me.TextBox3.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(22, 131)
        Me.Label5.Name = ChrW(105) & ChrW(100) & ChrW(121)
        Me.Label5.Size = New System.Drawing.Size(50, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = ChrW(82) & ChrW(97) & ChrW(118) & ChrW(105) & ChrW(111) & ChrW(108) & ChrW(105) & ChrW(58)
        '
        'FLastgangGeneratorProjekt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(335, 202)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = ChrW(70) & ChrW(76) & ChrW(97) & ChrW(115) & ChrW(116) & ChrW(103) & ChrW(97) & ChrW(110) & ChrW(103) & ChrW(71) & ChrW(101) & ChrW(110) & ChrW(101) & ChrW(114) & ChrW(97) & ChrW(116) & ChrW(111) & ChrW(114) & ChrW(80) & ChrW(114) & ChrW(111) & ChrW(106) & ChrW(101) & ChrW(107) & ChrW(116)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = ChrW(76) & ChrW(97) & ChrW(115) & ChrW(116) & ChrW(103) & ChrW(97) & ChrW(110) & ChrW(103) & ChrW(32) & ChrW(71) & ChrW(101) & ChrW(110) & ChrW(101) & ChrW(114) & ChrW(97) & ChrW(116) & ChrW(111) & ChrW(114)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
