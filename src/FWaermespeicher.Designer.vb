<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FWaermespeicher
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
        Me.GetLabel31 = New System.Windows.Forms.Label()
        Me.GetTextBox1 = New System.Windows.Forms.TextBox()
        Me.GetTextBox2 = New System.Windows.Forms.TextBox()
        Me.GetTextBox3 = New System.Windows.Forms.TextBox()
        Me.GetTextBox7 = New System.Windows.Forms.TextBox()
        Me.GetLabel8 = New System.Windows.Forms.Label()
        Me.GetTextBox4 = New System.Windows.Forms.TextBox()
        Me.GetTextBox6 = New System.Windows.Forms.TextBox()
        Me.GetTextBox15 = New System.Windows.Forms.TextBox()
        Me.GetTextBox5 = New System.Windows.Forms.TextBox()
        Me.GetTextBox12 = New System.Windows.Forms.TextBox()
        Me.GetTextBox14 = New System.Windows.Forms.TextBox()
        Me.TemplateButton = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.CancelBtn = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GetLabel31
        '
        Me.GetLabel31.Location = New System.Drawing.Point(396, 12)
        Me.GetLabel31.Name = "GetLabel31"
        Me.GetLabel31.Size = New System.Drawing.Size(13, 13)
        Me.GetLabel31.TabIndex = 0
        Me.GetLabel31.AutoSize = True
        Me.GetLabel31.Visible = False
        '
        'GetTextBox1
        '
        Me.GetTextBox1.Location = New System.Drawing.Point(164, 12)
        Me.GetTextBox1.Name = "GetTextBox1"
        Me.GetTextBox1.Size = New System.Drawing.Size(207, 20)
        Me.GetTextBox1.TabIndex = 1
        Me.GetTextBox1.BackColor = System.Drawing.Color.White
        Me.GetTextBox1.MaxLength = 50
        '
        'GetTextBox2
        '
        Me.GetTextBox2.Location = New System.Drawing.Point(164, 38)
        Me.GetTextBox2.Name = "GetTextBox2"
        Me.GetTextBox2.Size = New System.Drawing.Size(207, 20)
        Me.GetTextBox2.TabIndex = 2
        Me.GetTextBox2.BackColor = System.Drawing.Color.White
        '
        'GetTextBox3
        '
        Me.GetTextBox3.Location = New System.Drawing.Point(164, 64)
        Me.GetTextBox3.Name = "GetTextBox3"
        Me.GetTextBox3.Size = New System.Drawing.Size(207, 20)
        Me.GetTextBox3.TabIndex = 3
        Me.GetTextBox3.BackColor = System.Drawing.Color.White
        '
        'GetTextBox7
        '
        Me.GetTextBox7.Location = New System.Drawing.Point(164, 90)
        Me.GetTextBox7.Name = "GetTextBox7"
        Me.GetTextBox7.Size = New System.Drawing.Size(90, 20)
        Me.GetTextBox7.TabIndex = 4
        Me.GetTextBox7.BackColor = System.Drawing.Color.White
        Me.GetTextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GetLabel8
        '
        Me.GetLabel8.Location = New System.Drawing.Point(260, 93)
        Me.GetLabel8.Name = "GetLabel8"
        Me.GetLabel8.Size = New System.Drawing.Size(13, 13)
        Me.GetLabel8.TabIndex = 5
        Me.GetLabel8.AutoSize = True
        '
        'GetTextBox4
        '
        Me.GetTextBox4.Location = New System.Drawing.Point(164, 116)
        Me.GetTextBox4.Name = "GetTextBox4"
        Me.GetTextBox4.Size = New System.Drawing.Size(90, 20)
        Me.GetTextBox4.TabIndex = 6
        Me.GetTextBox4.BackColor = System.Drawing.Color.White
        Me.GetTextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GetTextBox6
        '
        Me.GetTextBox6.Location = New System.Drawing.Point(164, 142)
        Me.GetTextBox6.Name = "GetTextBox6"
        Me.GetTextBox6.Size = New System.Drawing.Size(90, 20)
        Me.GetTextBox6.TabIndex = 7
        Me.GetTextBox6.BackColor = System.Drawing.Color.White
        Me.GetTextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GetTextBox15
        '
        Me.GetTextBox15.Location = New System.Drawing.Point(164, 168)
        Me.GetTextBox15.Name = "GetTextBox15"
        Me.GetTextBox15.Size = New System.Drawing.Size(90, 20)
        Me.GetTextBox15.TabIndex = 8
        Me.GetTextBox15.BackColor = System.Drawing.Color.White
        Me.GetTextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GetTextBox5
        '
        Me.GetTextBox5.Location = New System.Drawing.Point(164, 194)
        Me.GetTextBox5.Name = "GetTextBox5"
        Me.GetTextBox5.Size = New System.Drawing.Size(90, 20)
        Me.GetTextBox5.TabIndex = 9
        Me.GetTextBox5.BackColor = System.Drawing.Color.White
        Me.GetTextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GetTextBox12
        '
        Me.GetTextBox12.Location = New System.Drawing.Point(164, 220)
        Me.GetTextBox12.Name = "GetTextBox12"
        Me.GetTextBox12.Size = New System.Drawing.Size(90, 20)
        Me.GetTextBox12.TabIndex = 10
        Me.GetTextBox12.BackColor = System.Drawing.Color.White
        Me.GetTextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GetTextBox14
        '
        Me.GetTextBox14.Location = New System.Drawing.Point(164, 246)
        Me.GetTextBox14.Name = "GetTextBox14"
        Me.GetTextBox14.Size = New System.Drawing.Size(90, 20)
        Me.GetTextBox14.TabIndex = 11
        Me.GetTextBox14.BackColor = System.Drawing.Color.White
        Me.GetTextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TemplateButton
        '
        Me.TemplateButton.Location = New System.Drawing.Point(164, 276)
        Me.TemplateButton.Name = "TemplateButton"
        Me.TemplateButton.Size = New System.Drawing.Size(115, 23)
        Me.TemplateButton.TabIndex = 12
        Me.TemplateButton.AutoSize = True
        Me.TemplateButton.Text = "Vorlage"
        Me.TemplateButton.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OkButton, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CancelBtn, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(119, 312)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(204, 30)
        Me.TableLayoutPanel1.TabIndex = 13
        Me.TableLayoutPanel1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(3, 3)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(96, 23)
        Me.OkButton.TabIndex = 14
        Me.OkButton.Text = "OK"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'CancelBtn
        '
        Me.CancelBtn.Location = New System.Drawing.Point(105, 3)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(96, 23)
        Me.CancelBtn.TabIndex = 15
        Me.CancelBtn.Text = "Abbrechen"
        Me.CancelBtn.UseVisualStyleBackColor = True
        '
        'FWaermespeicher
        '
        Me.AcceptButton = Me.OkButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.CancelBtn
        Me.ClientSize = New System.Drawing.Size(443, 352)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.TemplateButton)
        Me.Controls.Add(Me.GetTextBox14)
        Me.Controls.Add(Me.GetTextBox12)
        Me.Controls.Add(Me.GetTextBox5)
        Me.Controls.Add(Me.GetTextBox15)
        Me.Controls.Add(Me.GetTextBox6)
        Me.Controls.Add(Me.GetTextBox4)
        Me.Controls.Add(Me.GetLabel8)
        Me.Controls.Add(Me.GetTextBox7)
        Me.Controls.Add(Me.GetTextBox3)
        Me.Controls.Add(Me.GetTextBox2)
        Me.Controls.Add(Me.GetTextBox1)
        Me.Controls.Add(Me.GetLabel31)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FWaermespeicher"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Wärmespeicher"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GetLabel31 As System.Windows.Forms.Label
    Friend WithEvents GetTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents GetTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents GetTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents GetTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents GetLabel8 As System.Windows.Forms.Label
    Friend WithEvents GetTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents GetTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents GetTextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents GetTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents GetTextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents GetTextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TemplateButton As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents CancelBtn As System.Windows.Forms.Button
End Class
