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
        Me.__ne87e630413e8d9bc1d566a5e = New System.Windows.Forms.Label()
        Me.DatumTB = New System.Windows.Forms.Label()
        Me.__n643eae0a42678a1e856d016e = New System.Windows.Forms.TextBox()
        Me.__n30c0bd1d4bdcc9748976ab17 = New System.Windows.Forms.TextBox()
        Me.__n681f3ba6995e81650a65f1df = New System.Windows.Forms.TextBox()
        Me.__n7d8dc45e3c0ae472143a45d6 = New System.Windows.Forms.TextBox()
        Me.__n6251caf7a40d844e6e843166 = New System.Windows.Forms.CheckBox()
        Me.__n7cdcd27bd96f0f6057133860 = New System.Windows.Forms.Label()
        Me.__n6d41e500f24c1540a0edef7f = New System.Windows.Forms.Button()
        Me.__n8cc4c359f65683e45838a8af = New System.Windows.Forms.Button()
        Me.__nb365894119e3c2a7a532acea = New System.Windows.Forms.Button()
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
        '__ne87e630413e8d9bc1d566a5e
        '
        Me.__ne87e630413e8d9bc1d566a5e.Location = New System.Drawing.Point(12, 34)
        Me.__ne87e630413e8d9bc1d566a5e.Name = "__ne87e630413e8d9bc1d566a5e"
        Me.__ne87e630413e8d9bc1d566a5e.Size = New System.Drawing.Size(360, 40)
        Me.__ne87e630413e8d9bc1d566a5e.TabIndex = 0
        '
        'DatumTB
        '
        Me.DatumTB.Location = New System.Drawing.Point(12, 80)
        Me.DatumTB.Name = "DatumTB"
        Me.DatumTB.Size = New System.Drawing.Size(360, 18)
        Me.DatumTB.TabIndex = 1
        '
        '__n643eae0a42678a1e856d016e
        '
        Me.__n643eae0a42678a1e856d016e.Location = New System.Drawing.Point(150, 105)
        Me.__n643eae0a42678a1e856d016e.Name = "__n643eae0a42678a1e856d016e"
        Me.__n643eae0a42678a1e856d016e.Size = New System.Drawing.Size(222, 20)
        Me.__n643eae0a42678a1e856d016e.TabIndex = 2
        '
        '__n30c0bd1d4bdcc9748976ab17
        '
        Me.__n30c0bd1d4bdcc9748976ab17.Location = New System.Drawing.Point(150, 131)
        Me.__n30c0bd1d4bdcc9748976ab17.Name = "__n30c0bd1d4bdcc9748976ab17"
        Me.__n30c0bd1d4bdcc9748976ab17.Size = New System.Drawing.Size(222, 20)
        Me.__n30c0bd1d4bdcc9748976ab17.TabIndex = 3
        '
        '__n681f3ba6995e81650a65f1df
        '
        Me.__n681f3ba6995e81650a65f1df.Location = New System.Drawing.Point(150, 157)
        Me.__n681f3ba6995e81650a65f1df.Name = "__n681f3ba6995e81650a65f1df"
        Me.__n681f3ba6995e81650a65f1df.Size = New System.Drawing.Size(222, 20)
        Me.__n681f3ba6995e81650a65f1df.TabIndex = 4
        '
        '__n7d8dc45e3c0ae472143a45d6
        '
        Me.__n7d8dc45e3c0ae472143a45d6.Location = New System.Drawing.Point(150, 183)
        Me.__n7d8dc45e3c0ae472143a45d6.Name = "__n7d8dc45e3c0ae472143a45d6"
        Me.__n7d8dc45e3c0ae472143a45d6.Size = New System.Drawing.Size(222, 20)
        Me.__n7d8dc45e3c0ae472143a45d6.TabIndex = 5
        Me.__n7d8dc45e3c0ae472143a45d6.UseSystemPasswordChar = True
        '
        '__n6251caf7a40d844e6e843166
        '
        Me.__n6251caf7a40d844e6e843166.Location = New System.Drawing.Point(150, 209)
        Me.__n6251caf7a40d844e6e843166.Name = "__n6251caf7a40d844e6e843166"
        Me.__n6251caf7a40d844e6e843166.Size = New System.Drawing.Size(222, 17)
        Me.__n6251caf7a40d844e6e843166.TabIndex = 6
        Me.__n6251caf7a40d844e6e843166.Text = "Passwort speichern"
        Me.__n6251caf7a40d844e6e843166.UseVisualStyleBackColor = True
        '
        '__n7cdcd27bd96f0f6057133860
        '
        Me.__n7cdcd27bd96f0f6057133860.Location = New System.Drawing.Point(12, 232)
        Me.__n7cdcd27bd96f0f6057133860.Name = "__n7cdcd27bd96f0f6057133860"
        Me.__n7cdcd27bd96f0f6057133860.Size = New System.Drawing.Size(360, 30)
        Me.__n7cdcd27bd96f0f6057133860.TabIndex = 7
        '
        '__n6d41e500f24c1540a0edef7f
        '
        Me.__n6d41e500f24c1540a0edef7f.Location = New System.Drawing.Point(216, 272)
        Me.__n6d41e500f24c1540a0edef7f.Name = "__n6d41e500f24c1540a0edef7f"
        Me.__n6d41e500f24c1540a0edef7f.Size = New System.Drawing.Size(75, 23)
        Me.__n6d41e500f24c1540a0edef7f.TabIndex = 8
        Me.__n6d41e500f24c1540a0edef7f.Text = "OK"
        Me.__n6d41e500f24c1540a0edef7f.UseVisualStyleBackColor = True
        '
        '__n8cc4c359f65683e45838a8af
        '
        Me.__n8cc4c359f65683e45838a8af.Location = New System.Drawing.Point(297, 272)
        Me.__n8cc4c359f65683e45838a8af.Name = "__n8cc4c359f65683e45838a8af"
        Me.__n8cc4c359f65683e45838a8af.Size = New System.Drawing.Size(75, 23)
        Me.__n8cc4c359f65683e45838a8af.TabIndex = 9
        Me.__n8cc4c359f65683e45838a8af.Text = "Abbrechen"
        Me.__n8cc4c359f65683e45838a8af.UseVisualStyleBackColor = True
        '
        '__nb365894119e3c2a7a532acea
        '
        Me.__nb365894119e3c2a7a532acea.Location = New System.Drawing.Point(297, 272)
        Me.__nb365894119e3c2a7a532acea.Name = "__nb365894119e3c2a7a532acea"
        Me.__nb365894119e3c2a7a532acea.Size = New System.Drawing.Size(75, 23)
        Me.__nb365894119e3c2a7a532acea.TabIndex = 10
        Me.__nb365894119e3c2a7a532acea.Text = "Testen"
        Me.__nb365894119e3c2a7a532acea.UseVisualStyleBackColor = True
        '
        'FProxy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 307)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.__ne87e630413e8d9bc1d566a5e)
        Me.Controls.Add(Me.DatumTB)
        Me.Controls.Add(Me.__n643eae0a42678a1e856d016e)
        Me.Controls.Add(Me.__n30c0bd1d4bdcc9748976ab17)
        Me.Controls.Add(Me.__n681f3ba6995e81650a65f1df)
        Me.Controls.Add(Me.__n7d8dc45e3c0ae472143a45d6)
        Me.Controls.Add(Me.__n6251caf7a40d844e6e843166)
        Me.Controls.Add(Me.__n7cdcd27bd96f0f6057133860)
        Me.Controls.Add(Me.__n6d41e500f24c1540a0edef7f)
        Me.Controls.Add(Me.__n8cc4c359f65683e45838a8af)
        Me.Controls.Add(Me.__nb365894119e3c2a7a532acea)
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
    Friend WithEvents __ne87e630413e8d9bc1d566a5e As System.Windows.Forms.Label
    Friend WithEvents DatumTB As System.Windows.Forms.Label
    Friend WithEvents __n643eae0a42678a1e856d016e As System.Windows.Forms.TextBox
    Friend WithEvents __n30c0bd1d4bdcc9748976ab17 As System.Windows.Forms.TextBox
    Friend WithEvents __n681f3ba6995e81650a65f1df As System.Windows.Forms.TextBox
    Friend WithEvents __n7d8dc45e3c0ae472143a45d6 As System.Windows.Forms.TextBox
    Friend WithEvents __n6251caf7a40d844e6e843166 As System.Windows.Forms.CheckBox
    Friend WithEvents __n7cdcd27bd96f0f6057133860 As System.Windows.Forms.Label
    Friend WithEvents __n6d41e500f24c1540a0edef7f As System.Windows.Forms.Button
    Friend WithEvents __n8cc4c359f65683e45838a8af As System.Windows.Forms.Button
    Friend WithEvents __nb365894119e3c2a7a532acea As System.Windows.Forms.Button
End Class
