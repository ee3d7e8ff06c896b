<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DistrictHeatingDialog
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
        Me.__n669f4e5448aa31dd72c77040 = New System.Windows.Forms.Label()
        Me.__nd4aedda12578dd1bead73694 = New System.Windows.Forms.Label()
        Me.__nac0953cc82db1ae5385488f1 = New System.Windows.Forms.RadioButton()
        Me.__n77fc0d095db570e00a119d57 = New System.Windows.Forms.RadioButton()
        Me.__n14f5819ded4a3f9e9158aa84 = New System.Windows.Forms.TextBox()
        Me.__n8ad6b4c823cbfc67014898c3 = New System.Windows.Forms.TextBox()
        Me.__ne0a69ec244ff3b384bc27e82 = New System.Windows.Forms.TextBox()
        Me.__naf9f9a30353d7914bdeea6d5 = New System.Windows.Forms.TextBox()
        Me.__n53cec77add799cc04ffcc197 = New System.Windows.Forms.TextBox()
        Me.__n422363a542419c8755268f9b = New System.Windows.Forms.CheckBox()
        Me.__n78ceffe687589b498037db67 = New System.Windows.Forms.ComboBox()
        Me.__nf7556547e93a93b7b6f2c005 = New System.Windows.Forms.DateTimePicker()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.CancelBtn = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        '__n669f4e5448aa31dd72c77040
        '
        Me.__n669f4e5448aa31dd72c77040.Location = New System.Drawing.Point(377, 12)
        Me.__n669f4e5448aa31dd72c77040.Name = "__n669f4e5448aa31dd72c77040"
        Me.__n669f4e5448aa31dd72c77040.Size = New System.Drawing.Size(13, 13)
        Me.__n669f4e5448aa31dd72c77040.TabIndex = 0
        Me.__n669f4e5448aa31dd72c77040.AutoSize = True
        Me.__n669f4e5448aa31dd72c77040.Visible = False
        '
        '__nd4aedda12578dd1bead73694
        '
        Me.__nd4aedda12578dd1bead73694.Location = New System.Drawing.Point(396, 12)
        Me.__nd4aedda12578dd1bead73694.Name = "__nd4aedda12578dd1bead73694"
        Me.__nd4aedda12578dd1bead73694.Size = New System.Drawing.Size(13, 13)
        Me.__nd4aedda12578dd1bead73694.TabIndex = 1
        Me.__nd4aedda12578dd1bead73694.AutoSize = True
        Me.__nd4aedda12578dd1bead73694.Visible = False
        '
        '__nac0953cc82db1ae5385488f1
        '
        Me.__nac0953cc82db1ae5385488f1.Location = New System.Drawing.Point(12, 12)
        Me.__nac0953cc82db1ae5385488f1.Name = "__nac0953cc82db1ae5385488f1"
        Me.__nac0953cc82db1ae5385488f1.Size = New System.Drawing.Size(200, 17)
        Me.__nac0953cc82db1ae5385488f1.TabIndex = 2
        Me.__nac0953cc82db1ae5385488f1.TabStop = True
        Me.__nac0953cc82db1ae5385488f1.UseVisualStyleBackColor = True
        '
        '__n77fc0d095db570e00a119d57
        '
        Me.__n77fc0d095db570e00a119d57.Location = New System.Drawing.Point(12, 38)
        Me.__n77fc0d095db570e00a119d57.Name = "__n77fc0d095db570e00a119d57"
        Me.__n77fc0d095db570e00a119d57.Size = New System.Drawing.Size(200, 17)
        Me.__n77fc0d095db570e00a119d57.TabIndex = 3
        Me.__n77fc0d095db570e00a119d57.TabStop = True
        Me.__n77fc0d095db570e00a119d57.UseVisualStyleBackColor = True
        '
        '__n14f5819ded4a3f9e9158aa84
        '
        Me.__n14f5819ded4a3f9e9158aa84.Location = New System.Drawing.Point(164, 66)
        Me.__n14f5819ded4a3f9e9158aa84.Name = "__n14f5819ded4a3f9e9158aa84"
        Me.__n14f5819ded4a3f9e9158aa84.Size = New System.Drawing.Size(207, 20)
        Me.__n14f5819ded4a3f9e9158aa84.TabIndex = 4
        Me.__n14f5819ded4a3f9e9158aa84.BackColor = System.Drawing.Color.White
        Me.__n14f5819ded4a3f9e9158aa84.MaxLength = 50
        '
        '__n8ad6b4c823cbfc67014898c3
        '
        Me.__n8ad6b4c823cbfc67014898c3.Location = New System.Drawing.Point(164, 92)
        Me.__n8ad6b4c823cbfc67014898c3.Name = "__n8ad6b4c823cbfc67014898c3"
        Me.__n8ad6b4c823cbfc67014898c3.Size = New System.Drawing.Size(90, 20)
        Me.__n8ad6b4c823cbfc67014898c3.TabIndex = 5
        Me.__n8ad6b4c823cbfc67014898c3.BackColor = System.Drawing.Color.White
        Me.__n8ad6b4c823cbfc67014898c3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '__ne0a69ec244ff3b384bc27e82
        '
        Me.__ne0a69ec244ff3b384bc27e82.Location = New System.Drawing.Point(164, 118)
        Me.__ne0a69ec244ff3b384bc27e82.Name = "__ne0a69ec244ff3b384bc27e82"
        Me.__ne0a69ec244ff3b384bc27e82.Size = New System.Drawing.Size(90, 20)
        Me.__ne0a69ec244ff3b384bc27e82.TabIndex = 6
        Me.__ne0a69ec244ff3b384bc27e82.BackColor = System.Drawing.Color.White
        Me.__ne0a69ec244ff3b384bc27e82.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '__naf9f9a30353d7914bdeea6d5
        '
        Me.__naf9f9a30353d7914bdeea6d5.Location = New System.Drawing.Point(164, 144)
        Me.__naf9f9a30353d7914bdeea6d5.Name = "__naf9f9a30353d7914bdeea6d5"
        Me.__naf9f9a30353d7914bdeea6d5.Size = New System.Drawing.Size(90, 20)
        Me.__naf9f9a30353d7914bdeea6d5.TabIndex = 7
        Me.__naf9f9a30353d7914bdeea6d5.BackColor = System.Drawing.Color.White
        Me.__naf9f9a30353d7914bdeea6d5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '__n53cec77add799cc04ffcc197
        '
        Me.__n53cec77add799cc04ffcc197.Location = New System.Drawing.Point(164, 170)
        Me.__n53cec77add799cc04ffcc197.Name = "__n53cec77add799cc04ffcc197"
        Me.__n53cec77add799cc04ffcc197.Size = New System.Drawing.Size(90, 20)
        Me.__n53cec77add799cc04ffcc197.TabIndex = 8
        Me.__n53cec77add799cc04ffcc197.BackColor = System.Drawing.Color.White
        Me.__n53cec77add799cc04ffcc197.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '__n422363a542419c8755268f9b
        '
        Me.__n422363a542419c8755268f9b.Location = New System.Drawing.Point(12, 200)
        Me.__n422363a542419c8755268f9b.Name = "__n422363a542419c8755268f9b"
        Me.__n422363a542419c8755268f9b.Size = New System.Drawing.Size(240, 17)
        Me.__n422363a542419c8755268f9b.TabIndex = 9
        Me.__n422363a542419c8755268f9b.UseVisualStyleBackColor = True
        '
        '__n78ceffe687589b498037db67
        '
        Me.__n78ceffe687589b498037db67.Location = New System.Drawing.Point(12, 230)
        Me.__n78ceffe687589b498037db67.Name = "__n78ceffe687589b498037db67"
        Me.__n78ceffe687589b498037db67.Size = New System.Drawing.Size(405, 21)
        Me.__n78ceffe687589b498037db67.TabIndex = 10
        Me.__n78ceffe687589b498037db67.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.__n78ceffe687589b498037db67.FormattingEnabled = True
        '
        '__nf7556547e93a93b7b6f2c005
        '
        Me.__nf7556547e93a93b7b6f2c005.Location = New System.Drawing.Point(164, 260)
        Me.__nf7556547e93a93b7b6f2c005.Name = "__nf7556547e93a93b7b6f2c005"
        Me.__nf7556547e93a93b7b6f2c005.Size = New System.Drawing.Size(207, 20)
        Me.__nf7556547e93a93b7b6f2c005.TabIndex = 11
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OkButton, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CancelBtn, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(119, 296)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(204, 30)
        Me.TableLayoutPanel1.TabIndex = 12
        Me.TableLayoutPanel1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(3, 3)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(96, 23)
        Me.OkButton.TabIndex = 13
        Me.OkButton.Text = "OK"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'CancelBtn
        '
        Me.CancelBtn.Location = New System.Drawing.Point(105, 3)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(96, 23)
        Me.CancelBtn.TabIndex = 14
        Me.CancelBtn.Text = "Abbrechen"
        Me.CancelBtn.UseVisualStyleBackColor = True
        '
        'DistrictHeatingDialog
        '
        Me.AcceptButton = Me.OkButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.CancelBtn
        Me.ClientSize = New System.Drawing.Size(443, 336)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.__nf7556547e93a93b7b6f2c005)
        Me.Controls.Add(Me.__n78ceffe687589b498037db67)
        Me.Controls.Add(Me.__n422363a542419c8755268f9b)
        Me.Controls.Add(Me.__n53cec77add799cc04ffcc197)
        Me.Controls.Add(Me.__naf9f9a30353d7914bdeea6d5)
        Me.Controls.Add(Me.__ne0a69ec244ff3b384bc27e82)
        Me.Controls.Add(Me.__n8ad6b4c823cbfc67014898c3)
        Me.Controls.Add(Me.__n14f5819ded4a3f9e9158aa84)
        Me.Controls.Add(Me.__n77fc0d095db570e00a119d57)
        Me.Controls.Add(Me.__nac0953cc82db1ae5385488f1)
        Me.Controls.Add(Me.__nd4aedda12578dd1bead73694)
        Me.Controls.Add(Me.__n669f4e5448aa31dd72c77040)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DistrictHeatingDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Fernwärmeanbindung"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents __n669f4e5448aa31dd72c77040 As System.Windows.Forms.Label
    Friend WithEvents __nd4aedda12578dd1bead73694 As System.Windows.Forms.Label
    Friend WithEvents __nac0953cc82db1ae5385488f1 As System.Windows.Forms.RadioButton
    Friend WithEvents __n77fc0d095db570e00a119d57 As System.Windows.Forms.RadioButton
    Friend WithEvents __n14f5819ded4a3f9e9158aa84 As System.Windows.Forms.TextBox
    Friend WithEvents __n8ad6b4c823cbfc67014898c3 As System.Windows.Forms.TextBox
    Friend WithEvents __ne0a69ec244ff3b384bc27e82 As System.Windows.Forms.TextBox
    Friend WithEvents __naf9f9a30353d7914bdeea6d5 As System.Windows.Forms.TextBox
    Friend WithEvents __n53cec77add799cc04ffcc197 As System.Windows.Forms.TextBox
    Friend WithEvents __n422363a542419c8755268f9b As System.Windows.Forms.CheckBox
    Friend WithEvents __n78ceffe687589b498037db67 As System.Windows.Forms.ComboBox
    Friend WithEvents __nf7556547e93a93b7b6f2c005 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents CancelBtn As System.Windows.Forms.Button
End Class
