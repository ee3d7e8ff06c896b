<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FProxy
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NeuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÖffnenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SchließenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RückgängigToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AktualisierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AktualisierenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WeiterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.ModeLabel = New System.Windows.Forms.Label()
        Me.DatumTB = New System.Windows.Forms.Label()
        Me.HostTextBox = New System.Windows.Forms.TextBox()
        Me.PortTextBox = New System.Windows.Forms.TextBox()
        Me.UserTextBox = New System.Windows.Forms.TextBox()
        Me.PasswordTextBox = New System.Windows.Forms.TextBox()
        Me.SavePasswordCheckBox = New System.Windows.Forms.CheckBox()
        Me.SavePasswordHintLabel = New System.Windows.Forms.Label()
        Me.ConnectButton = New System.Windows.Forms.Button()
        Me.CancelBtn = New System.Windows.Forms.Button()
        Me.TestButton = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ToolStripMenuItem1, Me.ToolStripTextBox1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(384, 24)
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeuToolStripMenuItem, Me.ÖffnenToolStripMenuItem, Me.SchließenToolStripMenuItem, Me.BeendenToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(46, 20)
        '
        'NeuToolStripMenuItem
        '
        Me.NeuToolStripMenuItem.Name = "NeuToolStripMenuItem"
        Me.NeuToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        '
        'ÖffnenToolStripMenuItem
        '
        Me.ÖffnenToolStripMenuItem.Name = "ÖffnenToolStripMenuItem"
        Me.ÖffnenToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        '
        'SchließenToolStripMenuItem
        '
        Me.SchließenToolStripMenuItem.Name = "SchließenToolStripMenuItem"
        Me.SchließenToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        '
        'BeendenToolStripMenuItem
        '
        Me.BeendenToolStripMenuItem.Name = "BeendenToolStripMenuItem"
        Me.BeendenToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RückgängigToolStripMenuItem, Me.AktualisierenToolStripMenuItem, Me.AktualisierenToolStripMenuItem1, Me.WeiterToolStripMenuItem, Me.CloseToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(46, 20)
        '
        'RückgängigToolStripMenuItem
        '
        Me.RückgängigToolStripMenuItem.Name = "RückgängigToolStripMenuItem"
        Me.RückgängigToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        '
        'AktualisierenToolStripMenuItem
        '
        Me.AktualisierenToolStripMenuItem.Name = "AktualisierenToolStripMenuItem"
        Me.AktualisierenToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        '
        'AktualisierenToolStripMenuItem1
        '
        Me.AktualisierenToolStripMenuItem1.Name = "AktualisierenToolStripMenuItem1"
        Me.AktualisierenToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        '
        'WeiterToolStripMenuItem
        '
        Me.WeiterToolStripMenuItem.Name = "WeiterToolStripMenuItem"
        Me.WeiterToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(100, 20)
        '
        'ModeLabel
        '
        Me.ModeLabel.Location = New System.Drawing.Point(12, 34)
        Me.ModeLabel.Name = "ModeLabel"
        Me.ModeLabel.Size = New System.Drawing.Size(360, 40)
        Me.ModeLabel.TabIndex = 0
        '
        'DatumTB
        '
        Me.DatumTB.Location = New System.Drawing.Point(12, 80)
        Me.DatumTB.Name = "DatumTB"
        Me.DatumTB.Size = New System.Drawing.Size(360, 18)
        Me.DatumTB.TabIndex = 1
        '
        'HostTextBox
        '
        Me.HostTextBox.Location = New System.Drawing.Point(150, 105)
        Me.HostTextBox.Name = "HostTextBox"
        Me.HostTextBox.Size = New System.Drawing.Size(222, 20)
        Me.HostTextBox.TabIndex = 2
        '
        'PortTextBox
        '
        Me.PortTextBox.Location = New System.Drawing.Point(150, 131)
        Me.PortTextBox.Name = "PortTextBox"
        Me.PortTextBox.Size = New System.Drawing.Size(222, 20)
        Me.PortTextBox.TabIndex = 3
        '
        'UserTextBox
        '
        Me.UserTextBox.Location = New System.Drawing.Point(150, 157)
        Me.UserTextBox.Name = "UserTextBox"
        Me.UserTextBox.Size = New System.Drawing.Size(222, 20)
        Me.UserTextBox.TabIndex = 4
        '
        'PasswordTextBox
        '
        Me.PasswordTextBox.Location = New System.Drawing.Point(150, 183)
        Me.PasswordTextBox.Name = "PasswordTextBox"
        Me.PasswordTextBox.Size = New System.Drawing.Size(222, 20)
        Me.PasswordTextBox.TabIndex = 5
        Me.PasswordTextBox.UseSystemPasswordChar = True
        '
        'SavePasswordCheckBox
        '
        Me.SavePasswordCheckBox.Location = New System.Drawing.Point(150, 209)
        Me.SavePasswordCheckBox.Name = "SavePasswordCheckBox"
        Me.SavePasswordCheckBox.Size = New System.Drawing.Size(222, 17)
        Me.SavePasswordCheckBox.TabIndex = 6
        Me.SavePasswordCheckBox.Text = "Passwort speichern"
        Me.SavePasswordCheckBox.UseVisualStyleBackColor = True
        '
        'SavePasswordHintLabel
        '
        Me.SavePasswordHintLabel.Location = New System.Drawing.Point(12, 232)
        Me.SavePasswordHintLabel.Name = "SavePasswordHintLabel"
        Me.SavePasswordHintLabel.Size = New System.Drawing.Size(360, 30)
        Me.SavePasswordHintLabel.TabIndex = 7
        '
        'ConnectButton
        '
        Me.ConnectButton.Location = New System.Drawing.Point(216, 272)
        Me.ConnectButton.Name = "ConnectButton"
        Me.ConnectButton.Size = New System.Drawing.Size(75, 23)
        Me.ConnectButton.TabIndex = 8
        Me.ConnectButton.Text = "OK"
        Me.ConnectButton.UseVisualStyleBackColor = True
        '
        'CancelBtn
        '
        Me.CancelBtn.Location = New System.Drawing.Point(297, 272)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(75, 23)
        Me.CancelBtn.TabIndex = 9
        Me.CancelBtn.Text = "Abbrechen"
        Me.CancelBtn.UseVisualStyleBackColor = True
        '
        'TestButton
        '
        Me.TestButton.Location = New System.Drawing.Point(297, 272)
        Me.TestButton.Name = "TestButton"
        Me.TestButton.Size = New System.Drawing.Size(75, 23)
        Me.TestButton.TabIndex = 10
        Me.TestButton.Text = "Testen"
        Me.TestButton.UseVisualStyleBackColor = True
        '
        'FProxy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 307)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.ModeLabel)
        Me.Controls.Add(Me.DatumTB)
        Me.Controls.Add(Me.HostTextBox)
        Me.Controls.Add(Me.PortTextBox)
        Me.Controls.Add(Me.UserTextBox)
        Me.Controls.Add(Me.PasswordTextBox)
        Me.Controls.Add(Me.SavePasswordCheckBox)
        Me.Controls.Add(Me.SavePasswordHintLabel)
        Me.Controls.Add(Me.ConnectButton)
        Me.Controls.Add(Me.CancelBtn)
        Me.Controls.Add(Me.TestButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "FProxy"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NeuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ÖffnenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SchließenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BeendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RückgängigToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AktualisierenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AktualisierenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WeiterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ModeLabel As System.Windows.Forms.Label
    Friend WithEvents DatumTB As System.Windows.Forms.Label
    Friend WithEvents HostTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PortTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UserTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SavePasswordCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SavePasswordHintLabel As System.Windows.Forms.Label
    Friend WithEvents ConnectButton As System.Windows.Forms.Button
    Friend WithEvents CancelBtn As System.Windows.Forms.Button
    Friend WithEvents TestButton As System.Windows.Forms.Button
End Class
